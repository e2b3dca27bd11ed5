/*
 * Holds compile-time string constants for a design-time assembly; its name is built by appending a
 * fixed suffix to a base name.
 */
namespace Infragistics.Windows.DataPresenter.Design
{
	class AssemblyRef
	{
		private const string DesignAssemblyNameSuffix = ".Design";

		/// <summary>
		/// Resolves at compile time to "LordeDex.Controls.Grids.XamGrids.v20.2.Design".
		/// </summary>
		internal const string AssemblyName = "LordeDex.Controls.Grids.XamGrids.v20.2" + AssemblyRef.DesignAssemblyNameSuffix;
		internal const string AssemblyProduct = "Infragistics Ultimate";
		internal const string AssemblyDescriptionBase = "Grid Component for WPF - Design Assembly";
	}
}
