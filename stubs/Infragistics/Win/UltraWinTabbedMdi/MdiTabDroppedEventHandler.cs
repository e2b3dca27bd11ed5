// Stand-in for the vendor control library (not its code): the handler of the tabbed MDI manager's events with MdiTabDroppedEventArgs.
namespace Infragistics.Win.UltraWinTabbedMdi
{
	public delegate void MdiTabDroppedEventHandler(object sender, MdiTabDroppedEventArgs e);
}
