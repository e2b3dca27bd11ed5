// Stand-in for the vendor control library (not its code): names the product a licensed component belongs to.
using System;

namespace Infragistics.Shared
{
	[AttributeUsage(AttributeTargets.Class)]
	public sealed class UltraLicenseAttribute : Attribute
	{
		public UltraLicenseAttribute(string productName)
		{
			this.ProductName = productName;
		}

		public string ProductName { get; private set; }
	}
}
