/*
 * Looks up localized strings through a single ResourceManager, built once in the static
 * constructor from a base name read off a custom attribute on this assembly. GetString only
 * delegates to that manager.
 */
using System;
using System.Reflection;
using System.Resources;

using System.Text;
using System.Security.Permissions;
using Infragistics;

/// <summary>
/// Provides access to resources in the string table.
/// </summary>
#pragma warning disable 436, 1591
internal static class SR
{

	#region Infragistics Code
	private static System.Resources.ResourceManager _ResourceManager;
    private static System.Resources.ResourceManager ResourceManager { get { return _ResourceManager; } set { _ResourceManager = value; } }

    static SR()
	{
		// Inherited attributes are included in the search, and only the first match is used.
		object[] attrs = typeof(SR).Assembly.GetCustomAttributes(typeof(Infragistics.StringResourceLocationAttribute), true);
		// An exception here makes the static constructor fail, so every later use of SR throws
		// TypeInitializationException.
		if (null == attrs || attrs.Length == 0)
			throw new System.InvalidOperationException("Assembly is missing the StringResourceLocation attribute.");

		Infragistics.StringResourceLocationAttribute location = attrs[0] as Infragistics.StringResourceLocationAttribute;
		if (null == location)
			throw new System.InvalidOperationException("Error retrieving the StringResourceLocation attribute.");

		ResourceManager = new System.Resources.ResourceManager(location.Location, typeof(SR).Assembly);
	}

	/// <summary>
	/// Retrieves the string with the specified name from the resource table.
	/// </summary>
	/// <param name="resourceName"></param>
	/// <returns></returns>
	internal static string GetString(string resourceName)
	{
		// ResourceManager returns null when no resource has this name.
		return ResourceManager.GetString(resourceName);
	}
	#endregion Infragistics Code
}
