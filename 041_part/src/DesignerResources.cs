using System;
using System.Reflection;
using System.Resources;
using System.Runtime.CompilerServices;

using Infragistics;

/// <summary>
/// Used to do assembly names references
/// </summary>
internal class AssemblyRef
{
	#region Constants

	/// <summary>
	/// Used to name design assemblies
	/// </summary>
	private const string DesignAssemblyNameSuffix = ".Design";

	#endregion // Constants

	#region Fields

	/// <summary>
	/// Assembly Name
	/// </summary>
    internal const string AssemblyName = "LordeDex.Controls.Interactions.XamSpellChecker.v20.2" + AssemblyRef.DesignAssemblyNameSuffix;

    /// <summary>
    /// Assembly Product
    /// </summary>
    internal const string AssemblyProduct = "Infragistics Ultimate";

    /// <summary>
    /// Assembly Description
    /// </summary>
    internal const string AssemblyDescriptionBase = "SpellChecker Component for WPF - Design Assembly";
    #endregion //Fields
}


internal static class SR
{
    /// <summary>
    /// The ResourceManager instance that this class uses.
    /// </summary>
    private static System.Resources.ResourceManager _ResourceManager;

    /// <summary>
    /// Gets or sets the ResourceManager instance that this class uses.
    /// </summary>
    private static System.Resources.ResourceManager ResourceManager
    {
        get { return _ResourceManager; }
        set { _ResourceManager = value; }
    }

    /// <summary>
    /// Runs once, before the first GetString call, so a missing or wrong attribute surfaces as a
    /// TypeInitializationException wrapping the InvalidOperationException, and every later use of
    /// SR fails the same way.
    /// </summary>
    static SR()
    {
        // The attribute is read from the assembly holding SR, and that same assembly is passed to
        // the ResourceManager, so the location names a resource base name inside it.
        Object[] objectAttributes = typeof(SR).Assembly.GetCustomAttributes(typeof(Infragistics.StringResourceLocationAttribute), true);

        // Only the first attribute found is used; any further ones are ignored.
        if (objectAttributes == null || objectAttributes.Length == 0)
            throw new System.InvalidOperationException("Assembly is missing the StringResourceLocation attribute.");

        // Get the string resource location attribute
        Infragistics.StringResourceLocationAttribute attrStringResourceLocation = objectAttributes[0] as Infragistics.StringResourceLocationAttribute;

        // Make sure it was retrieved successfully
        if (attrStringResourceLocation == null)
            throw new System.InvalidOperationException("Error retrieving the StringResourceLocation attribute.");

        // Create the ResourceManager object
        ResourceManager = new System.Resources.ResourceManager(
            attrStringResourceLocation.Location, typeof(SR).Assembly);
    }

    /// <summary>
    /// Looks the name up for the current UI culture; returns null when the name is not in the
    /// resources.
    /// </summary>
    internal static string GetString(string resourceName)
    {
        return ResourceManager.GetString(resourceName);
    }
}
