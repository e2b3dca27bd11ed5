using System.Windows;

namespace Infragistics.Controls.Interactions
{
    /// <summary>
    /// References to the assembly in which the this class lives.
    /// </summary>
    internal class AssemblyRef
    {
        /// <summary>
        /// Appended to the base name so AssemblyName reads
        /// "LordeDex.Controls.Interactions.XamSpellChecker.v20.2.Design.VS2012". Every piece is a
        /// constant, so the joined names stay compile-time constants and can be used in attribute
        /// arguments.
        /// </summary>
        private const string DesignAssemblyNameSuffix = ".Design.VS2012";

        /// <summary>
        /// The name of the assembly without version, culture, or public token.
        /// </summary>
        internal const string AssemblyName = 
            "LordeDex.Controls.Interactions.XamSpellChecker.v20.2" +
            AssemblyRef.DesignAssemblyNameSuffix;

        /// <summary>
        /// The product name used for attribution of the assembly.
        /// </summary>
        internal const string AssemblyProduct = 
            "Infragistics " +
            "Ultimate";

        /// <summary>
        /// The assembly description without the version number.
        /// </summary>
        internal const string AssemblyDescriptionBase =
            "SpellChecker Component" +
            " for " +
            "WPF" +
            " - " +
            "Design Assembly";
    }
}
