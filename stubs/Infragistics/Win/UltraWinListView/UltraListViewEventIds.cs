// Stand-in for the vendor control library (not its code): ids of the list view's events.
namespace Infragistics.Win.UltraWinListView
{
	public enum UltraListViewEventIds
	{
		ColumnMoving,
		ColumnMoved,
		ItemCheckStateChanged,
	}
}
