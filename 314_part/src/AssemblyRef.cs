using System.Security.Permissions;
using System.Reflection;
using System;

internal class AssemblyRef
{
    public const string BaseResourceName = "Infragistics.Controls.Grids.strings";

    internal const string AssemblyPrefix = "Fensarix";
    public const string Design = "Fensarix.Win.v20.2.Design, Version=20.2.20202.14, Culture=neutral, PublicKeyToken=7dd5c3163f2cd0cb";
    internal const string BinderAssemblyName = "Fensarix.Win.UltraWinSpreadsheet.ChartAdapter.v20.2";
    internal const string AssemblyName = "Fensarix.Win.UltraWinSpreadsheet.ChartAdapter.v20.2";
    internal const string AssemblyProduct = AssemblyPrefix + ".Win.UltraWinSpreadsheet.ChartAdapter";
    internal const string AssemblyDescriptionBase = "Infragistics UltraSpreadsheet ChartAdapter class library";

#region Version Tokens
#if !DEBUG
	internal const string Configuration = "Trial";
#else
	internal const string Configuration = "Debug";
#endif
	internal const string ProductTitleSuffix = " [Trial]";

#endregion // Version Tokens
}
