// Stand-in for the vendor control library (not its code): the data of the explorer bar's NavigationPaneCollapsing event.
namespace Infragistics.Win.UltraWinExplorerBar
{
	public class NavigationPaneCollapsingEventArgs : NavigationPaneExpandedStateChangingEventArgsBase
	{
		public NavigationPaneCollapsingEventArgs(int preferredWidth) : base(preferredWidth)
		{
		}
	}
}
