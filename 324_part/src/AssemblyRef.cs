/// <summary>
/// Holds compile-time string constants that name and describe a design assembly, with the full name
/// formed by appending a fixed suffix.
/// </summary>
internal class AssemblyRef
{
    #region Members

    private const string DesignAssemblyNameSuffix = ".Design.VS2012";

    #endregion //Members

    #region Assembly Constants

    /// <summary>
    /// Joining two constants is evaluated at compile time, so this remains a const.
    /// </summary>
    internal const string AssemblyName = "InfragisticsWPF4.Controls.Editors.XamSlider.v20.2" + AssemblyRef.DesignAssemblyNameSuffix;

    internal const string AssemblyProduct = "Infragistics Ultimate";
    internal const string AssemblyDescriptionBase = "Slider Component for WPF - Design Assembly";

    #endregion //Assembly Constants

}
