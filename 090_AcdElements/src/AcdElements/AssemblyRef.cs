/*
 * Constants that feed the assembly attributes for description, product and string resource
 * location.
 */
namespace AcdElements
{
    using System.Reflection;

    internal class AssemblyRef
    {
        /// <summary>
        /// Prefixed to ".Resources.SR" to build the resource base name that SR loads its strings
        /// from.
        /// </summary>
        internal const string AssemblyName = "TeldeNix.Controls.Editors.XamSlider.DesignTools";
        private const string DesignAssemblyNameSuffix = ".DesignTools";
        internal const string AssemblyProduct = "Infragistics Ultimate";
        internal const string AssemblyDescriptionBase = "Slider Component for WPF - Design Assembly";
    }
}
