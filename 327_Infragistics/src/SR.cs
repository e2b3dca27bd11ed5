using System;
using System.Reflection;
using System.Threading;
using System.Resources;
using System.Globalization;

/// <summary>
/// A resource class, for looking up localized strings, etc.
/// </summary>
internal sealed class SR
{
    // need to roll our own resource mgmt because Infragistics.Windows.Design.Ribbon.strings contains multiple resources
    private static SR loader;
    private System.Resources.ResourceManager[] resources;

    private SR()
    {
        string resourceName = "Infragistics.Windows.Design.Ribbon.strings";

        // The name may list several resource bases separated by ';'; empty entries are skipped, so
        // resources holds exactly the non-empty names.
        string[] names = resourceName.Split(new char[] {';'});
        int count = 0;

        foreach (string name in names)
        {
            if (null != name && name.Length > 0)
                ++count;
        }

        resources = new System.Resources.ResourceManager[count];

        Assembly resourceAssembly = GetType().Assembly;
        int index = 0;

        foreach (string name in names)
        {
            if (null != name && name.Length > 0)
                resources[index++] = new System.Resources.ResourceManager(name, resourceAssembly);
        }
    }

    /// <summary>
    /// Double-checked lock on the SR type: the inner null test keeps two threads that both saw null
    /// from each creating a loader.
    /// </summary>
    private static SR GetLoader()
    {
        if (loader == null)
        {
            Type objType = typeof(SR);
            Monitor.Enter(objType);
            try
            {
                if (loader == null)
                {
                    loader = new SR();
                }
            }
            finally
            {
                Monitor.Exit(objType);
            }
        }
        return loader;
    }

    public static string GetString(string name)
    {
        return GetString((CultureInfo)null, name);
    }

    public static string GetString(string name, params object[] args)
    {
        return GetString((CultureInfo)null, name, args);
    }

    public static string GetString(CultureInfo culture, string name)
    {
        return GetString(culture, name, (object[])null);
    }
        
    public static string GetString(CultureInfo culture, string name, params object[] args)
    {
        return GetStringHelper(true, culture, name, args);
    }

    /// <summary>
    /// allowCustomizedStrings is not read here, so the customized and uncustomized lookups both end
    /// up on the same resource path.
    /// </summary>
    private static string GetStringHelper(bool allowCustomizedStrings, CultureInfo culture, string name, params object[] args)
    {
        string str = null;

        if (null == str)
        {
            SR sys = GetLoader();
            if (sys == null)
            {
                return string.Empty;
            }

            str = sys.GetString(name, culture);

            // A missing key yields an empty string rather than null, so callers can always use the
            // result directly.
            if (null == str)
                str = string.Empty;
        }

        // Formatting runs only when arguments are given and the text is longer than two
        // characters, the shortest that can hold a placeholder such as "{0}".
        if (null != args && args.Length > 0 && str.Length > 2)
        {
            try
            {
                // A format error is swallowed and the unformatted resource text is returned, so a
                // bad resource string never throws to the caller.
                str = string.Format(null, str, args);
            } 
            catch
            {
            }
        }
        
        return str;
    }

    /// <summary>
    /// Resource managers are tried in declaration order and the first non-null value wins, so an
    /// earlier base shadows a later one with the same key.
    /// </summary>
    private string GetString(string name, CultureInfo culture)
    {
        foreach (ResourceManager resourceManager in resources)
        {
            string s = resourceManager.GetString(name, culture);
            if (s != null)
                return s;
        }

        return null;
    }

    public static string GetUncustomizedString(string name)
    {
        return GetUncustomizedString((CultureInfo)null, name);
    }
    
    public static string GetUncustomizedString(string name, params object[] args)
    {
        return GetUncustomizedString((CultureInfo)null, name, args);
    }

    public static string GetUncustomizedString(CultureInfo culture, string name)
    {
        return GetUncustomizedString(culture, name, (object[])null);
    }

    public static string GetUncustomizedString(CultureInfo culture, string name, params object[] args)
    {
        return GetStringHelper(false, culture, name, args);
    }

    public static object GetObject(string name)
    {
        return GetObject((CultureInfo)null, name);
    }

    public static object GetObject(CultureInfo culture, string name)
    {
        SR sys = GetLoader();
        if (sys == null)
        {
            return null;
        }

        return sys.GetObject(name, culture);
    }

    /// <summary>
    /// Same first-match order as the string lookup; returns null when no manager has the key.
    /// </summary>
    private object GetObject(string name, CultureInfo culture)
    {
        foreach (ResourceManager resourceManager in resources)
        {
            object o = resourceManager.GetObject(name, culture);
            if (o != null)
                return o;
        }

        return null;
    }
}

/// <summary>
/// An attribute that you can use to localize a category in the Visual Studio Designer, since 
/// category attribute values do not allow data binding, etc.
/// </summary>
[AttributeUsage(AttributeTargets.All, AllowMultiple = false, Inherited = true)]
internal sealed class LocalizedCategoryAttribute : System.ComponentModel.CategoryAttribute
{
    /// <summary>
    /// Initializes a new instance of the <see cref="LocalizedCategoryAttribute"/> class.
    /// </summary>
    /// <param name="category">Uncustomized category name (non-localized)</param>
    public LocalizedCategoryAttribute(string category)
        : base(category)
    {            
    }

    /// <summary>
    /// This is called by CategoryAttribute.Category to get the string, so we'll use our resource manager to get it
    /// </summary>
    /// <param name="value">The category name to be localized</param>
    /// <returns>The localized category name</returns>
    protected override string GetLocalizedString(string value)
    {
        // Category names go through the uncustomized lookup with the current UI culture; an
        // unknown key falls back to the given category name.
        string localized = SR.GetUncustomizedString((CultureInfo)null, value);
        return string.IsNullOrEmpty(localized) ? null : localized;
    }
}

internal class AssemblyRef
{
    public const string BaseResourceName    = "Infragistics.Windows.Design.Ribbon.strings";
    private const string DesignAssemblyNameSuffix = ".Design";
    internal const string AssemblyName         = "LordeDex.Ribbon.v20.2.Design";
    internal const string AssemblyProduct      = "Infragistics Ultimate";
    internal const string AssemblyDescriptionBase = "Ribbon Component for WPF - Design Assembly";
}
