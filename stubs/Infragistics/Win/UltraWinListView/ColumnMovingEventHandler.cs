// Stand-in for the vendor control library (not its code): handler of the list view's ColumnMoving event.
namespace Infragistics.Win.UltraWinListView
{
	public delegate void ColumnMovingEventHandler(object sender, ColumnMovingEventArgs e);
}
