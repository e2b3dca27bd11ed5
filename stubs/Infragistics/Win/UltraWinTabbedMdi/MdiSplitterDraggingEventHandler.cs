// Stand-in for the vendor control library (not its code): the handler of the tabbed MDI manager's events with MdiSplitterDraggingEventArgs.
namespace Infragistics.Win.UltraWinTabbedMdi
{
	public delegate void MdiSplitterDraggingEventHandler(object sender, MdiSplitterDraggingEventArgs e);
}
