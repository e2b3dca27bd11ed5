// Stand-in for the vendor control library (not its code): the arguments of the tab control's TabScrolling event.
namespace Infragistics.Win.UltraWinTabControl
{
	public class TabScrollingEventArgs : System.ComponentModel.CancelEventArgs
	{
		public TabScrollingEventArgs(Infragistics.Win.UltraWinTabs.ScrollType value)
		{
			this.ScrollType = value;
		}

		public Infragistics.Win.UltraWinTabs.ScrollType ScrollType { get; private set; }
	}
}
