// Stand-in for the vendor control library (not its code): the data of the navigation pane's expanding and collapsing events.
namespace Infragistics.Win.UltraWinExplorerBar
{
	public abstract class NavigationPaneExpandedStateChangingEventArgsBase : System.ComponentModel.CancelEventArgs
	{
		protected NavigationPaneExpandedStateChangingEventArgsBase(int preferredWidth)
		{
			this.PreferredWidth = preferredWidth;
		}

		/// <summary>The width the explorer bar asks for in its new state.</summary>
		public int PreferredWidth { get; set; }
	}
}
