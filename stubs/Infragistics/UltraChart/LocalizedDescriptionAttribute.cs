// Stand-in for the vendor control library (not its code): the chart's description attribute that names a resource string.
using System;
using System.ComponentModel;

namespace Infragistics.UltraChart
{
	[AttributeUsage(AttributeTargets.All)]
	public class LocalizedDescriptionAttribute : DescriptionAttribute
	{
		public LocalizedDescriptionAttribute(string resourceName) : base(resourceName)
		{
		}
	}
}
