/*
 * Holds compile-time string constants that name and describe a design-time assembly.
 */
using System.Reflection;
using System.Runtime.CompilerServices;

internal class AssemblyRef
{
    private const string DesignAssemblyNameSuffix = ".Design.VS2015";
    /// <summary>
    /// Constant concatenation is folded at compile time, so this remains a const.
    /// </summary>
    internal const string AssemblyName = "InfragisticsWPF.Controls.Grids.XamGrids" + DesignAssemblyNameSuffix;
    internal const string AssemblyProduct = "Infragistics Ultimate";
    internal const string AssemblyDescriptionBase = "Grid Component for WPF - Design Assembly";
}
