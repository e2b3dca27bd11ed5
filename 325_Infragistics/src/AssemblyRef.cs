/*
 * Holds compile-time string constants that name and describe a design-time assembly.
 */
namespace Infragistics
{
    internal class AssemblyRef
    {
        /// <summary>
        /// The compiler joins these constants, so using the suffix before its declaration is valid.
        /// </summary>
        internal const string AssemblyName = "LordeDex.Controls.Grids.XamGrids.v20.2" + DesignAssemblyNameSuffix;

        internal const string AssemblyProduct = "Infragistics Ultimate";

        internal const string AssemblyDescriptionBase = "Grid Component for WPF - Design Assembly";
       
        private const string DesignAssemblyNameSuffix = ".DesignTools";
    }
}
