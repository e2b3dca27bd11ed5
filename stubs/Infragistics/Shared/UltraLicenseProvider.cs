// Stand-in for the vendor control library (not its code): the licence provider of the licensed components; it holds no licences of its own, so it refuses unless the application holds a key for the type.
using System;
using System.ComponentModel;

namespace Infragistics.Shared
{
	public class UltraLicenseProvider : LicenseProvider
	{
		public override License GetLicense(LicenseContext context, Type type, object instance, bool allowExceptions)
		{
			// The application's own licence key for the type (embedded from licenses.licx, or given by the context) licenses it.
			string savedKey = context == null ? null : context.GetSavedLicenseKey(type, null);
			if (savedKey != null)
				return new UltraLicense(type, new UltraProductInfo { Key = savedKey });
			if (allowExceptions)
				throw new LicenseException(type, instance);
			return null;
		}
	}
}
