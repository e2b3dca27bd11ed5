/// <summary>
/// Holds constant assembly metadata; the assembly name is formed at compile time by appending the
/// private design suffix.
/// </summary>
internal class AssemblyRef
{
    private const string DesignAssemblyNameSuffix = ".Design.VS2012";
    internal const string AssemblyName = "LordeDex.Controls.Grids.XamGrids.v20.2" + DesignAssemblyNameSuffix;
    internal const string AssemblyProduct = "Infragistics Ultimate";
    internal const string AssemblyDescriptionBase = "Grid Component for WPF - Design Assembly";
}
