// Stand-in for the vendor control library (not its code): the handler of the tabbed MDI manager's events with MdiTabGroupEventArgs.
namespace Infragistics.Win.UltraWinTabbedMdi
{
	public delegate void MdiTabGroupEventHandler(object sender, MdiTabGroupEventArgs e);
}
