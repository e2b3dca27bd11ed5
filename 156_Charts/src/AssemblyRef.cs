/// <summary>
/// Holds compile-time string constants naming this assembly's resource base, its design-time
/// assembly reference, its assembly name, product and description.
/// </summary>
internal class AssemblyRef
{
    // resource constants
    internal const string BaseResourceName = "Infragistics.Win.DataVisualization.WindowsForms.Strings";

    /// <summary>
    /// A fully qualified strong name, so its version and public key token must match the design
    /// assembly exactly for it to resolve.
    /// </summary>
    public const string Design = "Fensarix.Win.v20.2.Design, Version=20.2.20202.14, Culture=neutral, PublicKeyToken=7dd5c3163f2cd0cb";

    internal const string AssemblyName = "Fensarix.Win.DataVisualization.UltraSparkline.v20.2";

    internal const string AssemblyProduct = "Infragistics Ultimate";
    internal const string AssemblyDescriptionBase = "Sparkline Component for Windows Forms";
}
