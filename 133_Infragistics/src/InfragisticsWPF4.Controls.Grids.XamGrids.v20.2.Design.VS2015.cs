/*
 * Holds assembly identity constants and a static string lookup that builds a resource manager from
 * the assembly's StringResourceLocation attribute and returns localized strings by name.
 */
#pragma warning disable 1591

namespace Infragistics
{
	internal class AssemblyRef
	{
		private const string DesignAssemblyNameSuffix = ".Design.VS2015";
		internal const string AssemblyName = "InfragisticsWPF4.Controls.Grids.XamGrids.v20.2.Design.VS2015";
		internal const string AssemblyProduct = "Infragistics Ultimate";
		internal const string AssemblyDescriptionBase = "Grid Component for WPF - Design Assembly";
	}

	internal static class SR
	{
		private static System.Resources.ResourceManager _ResourceManager;
		private static System.Resources.ResourceManager ResourceManager
		{
			get
			{
				return Infragistics.SR._ResourceManager;
			}

			set
			{
				Infragistics.SR._ResourceManager = value;
			}
		}
		/// <summary>
		/// Runs once before SR is first used; if the attribute is missing or is not that type, the
		/// exception reaches callers wrapped in TypeInitializationException, and SR stays unusable.
		/// </summary>
		static SR()
		{
			object[] attrs = typeof(Infragistics.SR).Assembly.GetCustomAttributes(typeof(Infragistics.StringResourceLocationAttribute), true);
			if (attrs == null || attrs.Length == 0)
			{
				throw new System.InvalidOperationException("Assembly is missing the StringResourceLocation attribute.");
			}

			// Only the first matching attribute counts, and its Location serves as the resource
			// base name.
			Infragistics.StringResourceLocationAttribute loc = attrs[0] as Infragistics.StringResourceLocationAttribute;
			if (loc == null)
			{
				throw new System.InvalidOperationException("Error retrieving the StringResourceLocation attribute.");
			}

			Infragistics.SR.ResourceManager = new System.Resources.ResourceManager(loc.Location, typeof(Infragistics.SR).Assembly);
		}
		internal static string GetString(string resourceName)
		{
			// Returns null when no culture in the fallback chain has that name.
			return ResourceManager.GetString(resourceName);
		}
	}
}

#pragma warning restore 1591
