// Stand-in for the vendor control library (not its code): the handler of the tab control's TabPageResized event.
namespace Infragistics.Win.UltraWinTabControl
{
	public delegate void TabPageResizedEventHandler(object sender, TabPageResizedEventArgs e);
}
