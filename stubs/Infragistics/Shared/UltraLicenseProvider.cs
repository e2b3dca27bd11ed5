// Stand-in for the vendor control library (not its code): the licence provider of the licensed components; it holds no licences, so it always refuses.
using System;
using System.ComponentModel;

namespace Infragistics.Shared
{
	public class UltraLicenseProvider : LicenseProvider
	{
		public override License GetLicense(LicenseContext context, Type type, object instance, bool allowExceptions)
		{
			if (allowExceptions)
				throw new LicenseException(type, instance);
			return null;
		}
	}
}
