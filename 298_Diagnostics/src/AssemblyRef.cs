/// <summary>
/// Holds string constants for assembly naming and resources; the name and product strings join a
/// private prefix with suffixes, and the title suffix wraps the configuration value in brackets.
/// </summary>
internal class AssemblyRef
{
	internal const string BaseResourceName			=	"Infragistics.Diagnostics.strings"; 
	const string AssemblyPrefix						=	"Fensarix"; 
	internal const string AssemblyName				=	AssemblyPrefix + ".Diagnostics.v20.2"; 
	internal const string AssemblyProduct			=	AssemblyPrefix + ".Diagnostics";
	internal const string AssemblyDescriptionBase	=	"Infragistics Diagnostics Control class library"; 
	internal const string Configuration				=	"Trial";
    internal const string ProductTitleSuffix		=	" [" + Configuration + "]";
}
