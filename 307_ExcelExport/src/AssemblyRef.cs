/*
 * Holds compile-time string constants that describe the assembly: the base name for its string
 * resources, name prefixes, a full reference to a design-time assembly, display names, and a build
 * configuration label with a matching title suffix.
 */
using System;

internal class AssemblyRef
{
    public const string BaseResourceName = "Infragistics.Win.UltraWinGrid.ExcelExport.strings";

    internal const string AssemblyPrefix = "Fensarix";
    internal const string DesignAssemblyPrefix = "Fensarix";

    /// <summary>
    /// Written as a full assembly display name, giving version, culture and public key token.
    /// </summary>
    public const string Design = "Fensarix.Win.v20.2.Design, Version=20.2.20202.14, Culture=neutral, PublicKeyToken=7dd5c3163f2cd0cb";
    internal const string AssemblyName = "Fensarix.Win.UltraWinGrid.ExcelExport.v20.2";
    internal const string AssemblyProduct = "Fensarix.Win.UltraWinGrid.ExcelExport";
    internal const string AssemblyDescriptionBase = "Infragistics UltraWinGrid Excel Export class library";

    internal const string Configuration = "Trial";
    internal const string ProductTitleSuffix = " [Trial]";
}
