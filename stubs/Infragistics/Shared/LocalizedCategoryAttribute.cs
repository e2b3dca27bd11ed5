// Stand-in for the vendor control library (not its code): a category attribute that names a resource string.
using System;
using System.ComponentModel;

namespace Infragistics.Shared
{
	[AttributeUsage(AttributeTargets.All)]
	public class LocalizedCategoryAttribute : CategoryAttribute
	{
		public LocalizedCategoryAttribute(string resourceName) : base(resourceName)
		{
		}
	}
}
