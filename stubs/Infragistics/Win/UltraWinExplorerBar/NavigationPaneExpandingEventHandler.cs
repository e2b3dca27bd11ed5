// Stand-in for the vendor control library (not its code): handler of the explorer bar's NavigationPaneExpanding event.
namespace Infragistics.Win.UltraWinExplorerBar
{
	public delegate void NavigationPaneExpandingEventHandler(object sender, NavigationPaneExpandingEventArgs e);
}
