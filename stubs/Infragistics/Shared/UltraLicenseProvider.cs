// Stand-in for the vendor control library (not its code): the licence provider of the licensed components; grants a trial licence.
using System;
using System.ComponentModel;

namespace Infragistics.Shared
{
	public class UltraLicenseProvider : LicenseProvider
	{
		public override License GetLicense(LicenseContext context, Type type, object instance, bool allowExceptions)
		{
			return new UltraLicense(type, new UltraProductInfo { Status = "Trial" });
		}
	}
}
