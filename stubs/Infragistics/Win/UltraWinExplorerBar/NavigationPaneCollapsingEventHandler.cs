// Stand-in for the vendor control library (not its code): handler of the explorer bar's NavigationPaneCollapsing event.
namespace Infragistics.Win.UltraWinExplorerBar
{
	public delegate void NavigationPaneCollapsingEventHandler(object sender, NavigationPaneCollapsingEventArgs e);
}
