/// <summary>
/// Groups compile-time string constants that name and describe the design-time assembly; being
/// const, their values are copied into each place that uses them.
/// </summary>
internal class AssemblyRef
{
	// constants needed for attributes
	private const string DesignAssemblyNameSuffix = ".DesignTools";

	internal const string AssemblyName = "TeldeNix.Controls.Editors.XamColorPicker.DesignTools";
	internal const string AssemblyProduct = "Infragistics Ultimate";
	internal const string AssemblyDescriptionBase = "ColorPicker Component for WPF - Design Assembly";
}
