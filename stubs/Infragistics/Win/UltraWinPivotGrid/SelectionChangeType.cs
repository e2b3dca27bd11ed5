// Stand-in for the vendor control library (not its code): the kinds of selection change in a pivot grid.
namespace Infragistics.Win.UltraWinPivotGrid
{
	public enum SelectionChangeType
	{
		Clear,
		RowSelected,
		RowDeselected,
		ColumnSelected,
		ColumnDeselected,
		CellSelected,
		CellDeselected,
	}
}
