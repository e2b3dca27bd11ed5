/// <summary>
/// Holds constant strings that describe the assembly: the resource base name, assembly and product
/// names, a full design-time assembly reference and a build configuration with its title suffix; a
/// second class holds one shared resource customizer.
/// </summary>
internal class AssemblyRef
{
    public const string BaseResourceName = "Infragistics.Win.UltraWinGrid.WordWriter.strings";

    internal const string AssemblyPrefix = "Fensarix";

    internal const string DesignAssemblyPrefix = "Fensarix";

    /// <summary>
    /// Built from a constant prefix, so it stays a compile-time constant.
    /// </summary>
    public const string Design = DesignAssemblyPrefix + ".Win.v20.2.Design, Version=20.2.20202.14, Culture=neutral, PublicKeyToken=7dd5c3163f2cd0cb";

    internal const string AssemblyName = "Fensarix.Win.UltraWinGrid.WordWriter.v20.2";
    internal const string AssemblyProduct = "Fensarix.Win.UltraWinGrid.WordWriter";

    internal const string AssemblyDescriptionBase = "Infragistics UltraWinGrid Word Writer class library";

	internal const string Configuration = "Trial";

	internal const string ProductTitleSuffix = " [Trial]";
}

internal class ResourceCustomizerLocator
{
	/// <summary>
	/// Static readonly, so one customizer is created and shared by every caller.
	/// </summary>
	internal static readonly Infragistics.Shared.ResourceCustomizer Customizer = new Infragistics.Shared.ResourceCustomizer();
}
