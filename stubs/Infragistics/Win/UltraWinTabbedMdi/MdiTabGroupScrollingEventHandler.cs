// Stand-in for the vendor control library (not its code): the handler of the tabbed MDI manager's events with MdiTabGroupScrollingEventArgs.
namespace Infragistics.Win.UltraWinTabbedMdi
{
	public delegate void MdiTabGroupScrollingEventHandler(object sender, MdiTabGroupScrollingEventArgs e);
}
