// Stand-in for the vendor control library (not its code): the ids of the pivot grid's properties in change notices.
namespace Infragistics.Win.UltraWinPivotGrid
{
	public enum PropertyIds
	{
		CollectionChanged,
		AllowDisparateSelection,
		AllowRowSelection,
		AllowColumnSelection,
		AllowCellSelection,
		Rows,
		Columns,
		Cells,
		Selection,
	}
}
