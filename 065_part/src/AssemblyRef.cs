/*
 * Holds compile-time string constants describing a design-time assembly (its name, product,
 * description, suffix and string-resource base name); it has no logic, and the empty constructor
 * does nothing.
 */
using System.Reflection;

internal class AssemblyRef
{
    public const string BaseResourceName = "Infragistics.Controls.Menus.XamMenu.Design.strings";

    private const string DesignAssemblyNameSuffix = ".Design";

	internal const string AssemblyName = "LordeDex.Controls.Menus.XamMenu.v20.2.Design";
	internal const string AssemblyProduct = "Infragistics Ultimate";
	internal const string AssemblyDescriptionBase = "Menu Component for WPF - Design Assembly";

    public AssemblyRef() 
    { 
    }
}
