// Stand-in for the vendor control library (not its code): what a level of the sort dialog sorts on.
namespace Infragistics.Controls.Grids.Core.Dialogs
{
	public enum SpreadsheetSortDialogConditionType
	{
		OrderedSortCondition,
		FillSortCondition,
		FontColorSortCondition,
		IconSortCondition,
		CustomListSortCondition,
	}
}
