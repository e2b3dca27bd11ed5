// Stand-in for the vendor control library (not its code): the handler of the tab control's TabScrolling event.
namespace Infragistics.Win.UltraWinTabControl
{
	public delegate void TabScrollingEventHandler(object sender, TabScrollingEventArgs e);
}
