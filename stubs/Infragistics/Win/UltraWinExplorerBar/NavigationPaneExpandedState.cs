// Stand-in for the vendor control library (not its code): whether an explorer bar's navigation pane is expanded or collapsed.
namespace Infragistics.Win.UltraWinExplorerBar
{
	public enum NavigationPaneExpandedState
	{
		Expanded,
		Collapsed
	}
}
