// Stand-in for the vendor control library (not its code): how the user opens a row's edit template.
namespace Infragistics.Win.UltraWinGrid
{
	public enum RowEditTemplateUIType
	{
		// Flags: None is no part at all (callers Or the parts together starting from None).
		Default = 1,
		None = 0,
		RowSelectorImage = 2,
		OnEnterEditMode = 4,
		OnDoubleClickRow = 8,
		RowSelector = 16,
	}
}
