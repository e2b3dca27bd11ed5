// Stand-in for the vendor control library (not its code): the data of the explorer bar's NavigationPaneExpanding event.
namespace Infragistics.Win.UltraWinExplorerBar
{
	public class NavigationPaneExpandingEventArgs : NavigationPaneExpandedStateChangingEventArgsBase
	{
		public NavigationPaneExpandingEventArgs(int preferredWidth) : base(preferredWidth)
		{
		}
	}
}
