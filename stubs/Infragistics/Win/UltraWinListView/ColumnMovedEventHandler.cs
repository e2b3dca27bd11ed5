// Stand-in for the vendor control library (not its code): handler of the list view's ColumnMoved event.
namespace Infragistics.Win.UltraWinListView
{
	public delegate void ColumnMovedEventHandler(object sender, ColumnMovedEventArgs e);
}
