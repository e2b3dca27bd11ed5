// Stand-in for the vendor control library (not its code): the arguments of the tab control's TabScrolled event.
namespace Infragistics.Win.UltraWinTabControl
{
	public class TabScrolledEventArgs : System.EventArgs
	{
		public TabScrolledEventArgs(Infragistics.Win.UltraWinTabs.ScrollType value)
		{
			this.ScrollType = value;
		}

		public Infragistics.Win.UltraWinTabs.ScrollType ScrollType { get; private set; }
	}
}
