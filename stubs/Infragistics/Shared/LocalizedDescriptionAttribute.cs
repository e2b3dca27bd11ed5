// Stand-in for the vendor control library (not its code): a description attribute that names a resource string.
using System;
using System.ComponentModel;

namespace Infragistics.Shared
{
	[AttributeUsage(AttributeTargets.All)]
	public class LocalizedDescriptionAttribute : DescriptionAttribute
	{
		public LocalizedDescriptionAttribute(string resourceName) : base(resourceName)
		{
		}
	}
}
