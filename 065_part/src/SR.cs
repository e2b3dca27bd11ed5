using System.Text;

internal static class SR
{
    private static System.Resources.ResourceManager _ResourceManager;
    /// <summary>
    /// Only the static constructor assigns this, so every lookup uses the one manager built there.
    /// </summary>
    private static System.Resources.ResourceManager ResourceManager
    {
        get { return _ResourceManager; }
        set { _ResourceManager = value; }
    }
    static SR()
    {
        // Get the StringResourceLocationAttribute from this assembly and use values in it
        // to create a ResourceManager that we can use to look up localized strings.
        object[] data = typeof(SR).Assembly.GetCustomAttributes(typeof(Infragistics.StringResourceLocationAttribute), true);
        // GetCustomAttributes returns an empty array rather than null when nothing matches, so the
        // length check is what catches a missing declaration.
        if (data == null || data.Length == 0)
        {
            throw new System.InvalidOperationException("Assembly is missing the StringResourceLocation attribute.");
        }
        Infragistics.StringResourceLocationAttribute attribute = data[0] as Infragistics.StringResourceLocationAttribute;
        if (attribute == null)
        {
            throw new System.InvalidOperationException("Error retrieving the StringResourceLocation attribute.");
        }
        // Lookups follow the current UI culture and fall back to the neutral resources embedded in
        // this assembly.
        ResourceManager = new System.Resources.ResourceManager(attribute.Location, typeof(SR).Assembly);
    }
    internal static string GetString(string resourceName)
    {
        return ResourceManager.GetString(resourceName);
    }
}
