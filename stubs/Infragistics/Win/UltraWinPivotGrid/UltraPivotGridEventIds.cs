// Stand-in for the vendor control library (not its code): the ids of the pivot grid's events.
namespace Infragistics.Win.UltraWinPivotGrid
{
	public enum UltraPivotGridEventIds
	{
		ColumnSorting,
		ColumnSorted,
		SelectionChanging,
		SelectionChanged,
	}
}
