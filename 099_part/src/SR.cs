/*
 * Looks up localized strings through one resource manager, which the static constructor builds
 * once from the resource location named in an assembly attribute.
 */
using System;
using Infragistics;

/// <summary>
/// A helper class to manage access to localized resources contained in the assembly.
/// </summary>
internal static class SR
{
    /// <summary>
    /// If the attribute is missing or not the expected type, this constructor throws, so every
    /// later use of the class fails with TypeInitializationException.
    /// </summary>
    static SR()
    {
        object[] attributes = typeof(SR).Assembly.GetCustomAttributes(typeof(StringResourceLocationAttribute), true);
        if (attributes == null || attributes.Length == 0)
            throw new InvalidOperationException("Assembly is missing the StringResourceLocation attribute.");

        StringResourceLocationAttribute locAttr = attributes[0] as StringResourceLocationAttribute;
        if (locAttr == null)
            throw new InvalidOperationException("Error retrieving the StringResourceLocation attribute.");

        ResourceManager = new System.Resources.ResourceManager(locAttr.Location, typeof(SR).Assembly);
    }

    private static System.Resources.ResourceManager ResourceManager { get; set; }

    internal static string GetString(string resourceName)
    {
        return ResourceManager.GetString(resourceName);
    }
}
