/*
 * Groups constant strings naming this library's assemblies, their shared strong-name identity, the
 * resource base name for localized strings and a build label with its display suffix.
 */
namespace Infragistics.Win.UltraWinGauge {
    internal class AssemblyRef {
        internal const string AssemblyPrefix = "Fensarix";
        /// <summary>
        /// Follows the strong-name format of comma-separated version, culture and public key token.
        /// </summary>
        private const string AssemblyVersionString = "Version=20.2.20202.14, Culture=neutral, PublicKeyToken=7dd5c3163f2cd0cb";
        internal const string AssemblyProductString = "Fensarix.Win.UltraWinGauge.v20.2";
        /// <summary>
        /// Repeats the version and token from AssemblyVersionString as literal text, so editing one
        /// means editing both.
        /// </summary>
        public const string GaugeDesignDll = "Fensarix.Win.UltraGauge.v20.2.Design, Version=20.2.20202.14, Culture=neutral, PublicKeyToken=7dd5c3163f2cd0cb";
        public const string StringsResourceName = "Infragistics.Win.UltraWinGauge.Core.Strings";
        internal const string BuildConfig = "Trial";
        /// <summary>
        /// The leading space and brackets wrap BuildConfig's text, so the two must stay in step.
        /// </summary>
        internal const string BuildSuffix = " [Trial]";
        /// <summary>
        /// The private constructor blocks instances.
        /// </summary>
        private AssemblyRef() {
        }
    }
}
