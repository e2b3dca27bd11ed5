// Stand-in for the vendor control library (not its code): the handler of the tabbed MDI manager's events with MdiTabContextMenuEventArgs.
namespace Infragistics.Win.UltraWinTabbedMdi
{
	public delegate void MdiTabContextMenuEventHandler(object sender, MdiTabContextMenuEventArgs e);
}
