/*
 * Holds compile-time string constants that name and describe the design-time assembly for a slider
 * component.
 */
namespace Infragistics.Controls.Editors.Design



{
    internal class AssemblyRef

    {
        private const string DesignAssemblyNameSuffix = ".Design";

        /// <summary>
        /// Because these are const, their values are copied into every assembly that reads them at
        /// compile time, so a change needs those callers rebuilt.
        /// </summary>
        internal const string AssemblyName = "LordeDex.Controls.Editors.XamSlider.v20.2.Design";

        internal const string AssemblyProduct = "Infragistics Ultimate";

        internal const string AssemblyDescriptionBase = "Slider Component for WPF - Design Assembly";
    }

}
