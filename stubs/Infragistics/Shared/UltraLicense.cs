// Stand-in for the vendor control library (not its code): the licence a licensed component holds.
using System;
using System.ComponentModel;

namespace Infragistics.Shared
{
	public class UltraLicense : License
	{
		private readonly UltraProductInfo productInfo;

		public UltraLicense(Type type, UltraProductInfo productInfo)
		{
			this.Type = type;
			this.productInfo = productInfo ?? new UltraProductInfo();
		}

		public Type Type { get; private set; }

		public UltraProductInfo ProductInfo
		{
			get { return this.productInfo; }
		}

		public override string LicenseKey
		{
			get { return this.productInfo.Key; }
		}

		public override void Dispose()
		{
		}
	}
}
