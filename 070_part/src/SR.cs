/*
 * Looks up localized strings through one ResourceManager, built in the static constructor from the
 * location given by the assembly's StringResourceLocation attribute. If that attribute is missing,
 * initialization throws and every later use of SR fails.
 */
using System;
using System.Resources;
using Infragistics;

#region SR
internal static class SR
{
	static SR()
	{
		object[] customAttributes = typeof(SR).Assembly.GetCustomAttributes(typeof(StringResourceLocationAttribute), true);
        if (customAttributes == null || customAttributes.Length == 0)
        {
            throw new InvalidOperationException("Assembly is missing the StringResourceLocation attribute.");
        }

        // Only the first matching attribute is used.
        StringResourceLocationAttribute pathAttribute = customAttributes[0] as StringResourceLocationAttribute;
        if (pathAttribute == null)
        {
            throw new InvalidOperationException("Error retrieving the StringResourceLocation attribute.");
        }

        ResourceManager = new ResourceManager(pathAttribute.Location, typeof(SR).Assembly);
    }
	private static ResourceManager _ResourceManager;
	private static ResourceManager ResourceManager
	{
		get { return _ResourceManager; }
        set { _ResourceManager = value;  }
	}
	/// <summary>
	/// Uses the current UI culture and returns null for an unknown name.
	/// </summary>
	internal static string GetString(string resourceName) { return ResourceManager.GetString(resourceName); }
}
#endregion
