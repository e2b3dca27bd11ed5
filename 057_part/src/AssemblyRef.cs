internal class AssemblyRef
{
	public const string BaseResourceName = "Infragistics.Olap.Core.strings";
	internal const string AssemblyPrefix = "Fensarix";
	internal const string AssemblyName = "Fensarix.Olap.DataSource.v20.2";
	internal const string AssemblyProduct = "Fensarix.Olap.DataSource";
	internal const string AssemblyDescriptionBase = "Infragistics OLAP DataSource class library";
	internal const string Configuration = "Trial";
	internal const string ProductTitleSuffix = " [Trial]";
}
