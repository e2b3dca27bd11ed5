using System;

/// <summary>
/// Compile-time naming constants for this assembly.
/// </summary>
internal class AssemblyRef
{
	internal const string BaseResourceName = "Infragistics.Win.AppStyling.RunTime.strings";

	// Prefix shared by the assembly name constants below
	private const string AssemblyPrefix = "Fensarix";

	//Added to load the design assembly reference
	public const string Design = AssemblyPrefix + ".Win.v20.2.Design, Version=20.2.20202.14, Culture=neutral, PublicKeyToken=7dd5c3163f2cd0cb";

	// assembly name should be with the major version in order 
	// to simplify its use with setting up assembly binding redirection
	internal const string AssemblyName = AssemblyPrefix + ".Win.AppStylistSupport.v20.2";
	/// <summary>
	/// Product name without the version suffix, unlike AssemblyName above.
	/// </summary>
	internal const string AssemblyProduct = AssemblyPrefix + ".Win.AppStylistSupport";
	internal const string AssemblyDescriptionBase = "Infragistics AppStylistSupport Control class library";
	internal const string Configuration="Trial";
	/// <summary>
	/// Evaluated at compile time from Configuration, so with "Trial" this yields " [Trial]".
	/// </summary>
	internal const string ProductTitleSuffix = " [" + Configuration + "]";
}internal class ResourceCustomizerLocator
{
    /// <summary>
    /// One instance shared for the whole process; static readonly means it is created once and
    /// never replaced.
    /// </summary>
    internal readonly static Infragistics.Shared.ResourceCustomizer Customizer = new Infragistics.Shared.ResourceCustomizer();
}
