// Stand-in for the vendor control library (not its code): the handler of the tab control's TabMoved event.
namespace Infragistics.Win.UltraWinTabControl
{
	public delegate void TabMovedEventHandler(object sender, TabMovedEventArgs e);
}
