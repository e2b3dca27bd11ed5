/*
 * Looks up localized strings: the static constructor reads the assembly's resource-location
 * attribute once and builds a ResourceManager from it, and GetString then looks names up through
 * that manager.
 */
using System;
using System.Resources;
using Infragistics;

namespace Infragistics.Windows.DataPresenter.Design
{
	internal static class SR
	{
		private static ResourceManager _ResourceManager;

		private static ResourceManager ResourceManager
		{
			get { return _ResourceManager; }
			set { _ResourceManager = value; }
		}

		static SR()
		{
			object[] atts = typeof(SR).Assembly.GetCustomAttributes(typeof(StringResourceLocationAttribute), true);

			// Without the attribute there is no resource base name, so type initialization fails
			// and every later use of SR throws TypeInitializationException.
			if (atts == null || atts.Length <= 0)
			{
				throw new InvalidOperationException("Assembly is missing the StringResourceLocation attribute.");
			}

			// If several attributes are found, only the first is used.
			StringResourceLocationAttribute attr = atts[0] as StringResourceLocationAttribute;
			if (attr == null)
			{
				throw new InvalidOperationException("Error retrieving the StringResourceLocation attribute.");
			}

			ResourceManager = new ResourceManager(attr.Location, typeof(SR).Assembly);
		}

		internal static string GetString(string resourceName)
		{
			return ResourceManager.GetString(resourceName);
		}
	}
}
