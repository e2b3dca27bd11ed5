/*
 * Holds internal compile-time string constants describing an assembly: its name, product,
 * description base and a suffix carrying a version and public key token text.
 */
using System.Diagnostics.CodeAnalysis;

namespace Infragistics
{
    [SuppressMessage("Microsoft.StyleCop.CSharp.OrderingRules", "SA1649:FileNameMustMatchTypeName", Justification = "Sandcastle Helper Class - False Positive.")]
    internal class AssemblyRef
    {
        internal const string AssemblyName = "LordeDex.Controls.Gauges.v20.2";
        internal const string AssemblyProduct = "Infragistics Ultimate";
        internal const string AssemblyDescriptionBase = "Gauge Components for WPF";
        /// <summary>
        /// Begins with a dot and a version, followed by a comma-separated public key, so it reads
        /// as a tail to append after a base assembly name.
        /// </summary>
        internal const string AssemblySuffixFull_SL = ".v20.2, PublicKey=002400000480000094000000060200000024000052534131000400000100010001afa6285b0af5cdd03aa2b6fdaf33fc4759cf9cd9bcf8b778ae60b9fcf71fc8126b78dbf930519614013b7999297907dd9c00bcc487a14f4c6733fe9adb96c053f005d7148f1666fcb882a0f9ba4307c85694b3322889dab357ad5cefd72ccc45e1b6973bdd2f15b2a300077b8d9de30739200887c5407c8a68c90345cbc4f1";
    }
}
