// Stand-in for the vendor control library (not its code): the handler of the tabbed MDI manager's events with MdiTabEventArgs.
namespace Infragistics.Win.UltraWinTabbedMdi
{
	public delegate void MdiTabEventHandler(object sender, MdiTabEventArgs e);
}
