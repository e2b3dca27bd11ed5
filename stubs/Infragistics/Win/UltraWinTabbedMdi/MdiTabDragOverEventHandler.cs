// Stand-in for the vendor control library (not its code): the handler of the tabbed MDI manager's events with MdiTabDragOverEventArgs.
namespace Infragistics.Win.UltraWinTabbedMdi
{
	public delegate void MdiTabDragOverEventHandler(object sender, MdiTabDragOverEventArgs e);
}
