/*
 * Holds compile-time string constants for a design assembly: its name, product, description base
 * and resource base name.
 */
using System.Reflection;
using System.Resources;

#region AssemblyRef
class AssemblyRef
{
	public const string BaseResourceName = "Infragistics.Controls.Menus.XamMenu.Design.strings";
	private const string DesignAssemblyNameSuffix = ".Design.VS2012";
	/// <summary>
	/// Both parts are constants, so the suffix is joined into the name at compile time.
	/// </summary>
	internal const string AssemblyName = "LordeDex.Controls.Menus.XamMenu.v20.2" + AssemblyRef.DesignAssemblyNameSuffix;
	internal const string AssemblyProduct = "Infragistics Ultimate";
	internal const string AssemblyDescriptionBase = "Menu Component for WPF - Design Assembly";
}
#endregion AssemblyRef
