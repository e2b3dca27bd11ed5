/*
 * Reads localized strings from a resource set whose base name comes from a StringResourceLocation
 * attribute on this assembly. The static constructor runs once and builds the ResourceManager that
 * GetString then uses.
 */
using System;
using System.Reflection;
using System.Resources;
using System.Runtime.CompilerServices;

internal static class SR
{
    static SR()
    {
        object[] customAttributes = typeof(SR).Assembly.GetCustomAttributes(typeof(Infragistics.StringResourceLocationAttribute), true);
        // If the attribute is missing, this throws and the first use of SR fails with a
        // TypeInitializationException.
        if (customAttributes == null || customAttributes.Length == 0)
        {
            throw new InvalidOperationException("Assembly is missing the StringResourceLocation attribute.");
        }
        // Only the first attribute found is used.
        Infragistics.StringResourceLocationAttribute attribute = customAttributes[0] as Infragistics.StringResourceLocationAttribute;
        if (attribute == null)
        {
            throw new InvalidOperationException("Error retrieving the StringResourceLocation attribute.");
        }
        ResourceManager = new ResourceManager(attribute.Location, typeof(SR).Assembly);
    }

    static ResourceManager _ResourceManager;
    static ResourceManager ResourceManager
    {
        get
        {
            return _ResourceManager;
        }
        set
        {
            _ResourceManager = value;
        }
    }

    internal static string GetString(string resourceName)
    {
        // Looks the name up for the current UI culture, and returns null if no resource has that
        // name.
        return ResourceManager.GetString(resourceName);
    }
}
