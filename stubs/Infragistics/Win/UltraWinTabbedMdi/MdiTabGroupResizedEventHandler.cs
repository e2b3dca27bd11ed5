// Stand-in for the vendor control library (not its code): the handler of the tabbed MDI manager's events with MdiTabGroupResizedEventArgs.
namespace Infragistics.Win.UltraWinTabbedMdi
{
	public delegate void MdiTabGroupResizedEventHandler(object sender, MdiTabGroupResizedEventArgs e);
}
