// Stand-in for the vendor control library (not its code): the handler of the tab control's TabScrolled event.
namespace Infragistics.Win.UltraWinTabControl
{
	public delegate void TabScrolledEventHandler(object sender, TabScrolledEventArgs e);
}
