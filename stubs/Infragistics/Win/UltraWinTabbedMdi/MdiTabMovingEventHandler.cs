// Stand-in for the vendor control library (not its code): the handler of the tabbed MDI manager's events with MdiTabMovingEventArgs.
namespace Infragistics.Win.UltraWinTabbedMdi
{
	public delegate void MdiTabMovingEventHandler(object sender, MdiTabMovingEventArgs e);
}
