// Stand-in for the vendor control library (not its code): the arguments of the tab control's TabPageResized event.
namespace Infragistics.Win.UltraWinTabControl
{
	public class TabPageResizedEventArgs : System.EventArgs
	{
		public TabPageResizedEventArgs(UltraTabPageControl value)
		{
			this.TabPage = value;
		}

		public UltraTabPageControl TabPage { get; private set; }
	}
}
