// Stand-in for the vendor control library (not its code): handler of a list view event.
namespace Infragistics.Win.UltraWinListView
{
	public delegate void ToolTipDisplayingEventHandler(object sender, ToolTipDisplayingEventArgs e);
}
