// Stand-in for the vendor control library (not its code): the handler of the tabbed MDI manager's events with MdiTabGroupResizingEventArgs.
namespace Infragistics.Win.UltraWinTabbedMdi
{
	public delegate void MdiTabGroupResizingEventHandler(object sender, MdiTabGroupResizingEventArgs e);
}
