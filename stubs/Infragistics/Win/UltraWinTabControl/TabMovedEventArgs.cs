// Stand-in for the vendor control library (not its code): the arguments of the tab control's TabMoved event.
namespace Infragistics.Win.UltraWinTabControl
{
	public class TabMovedEventArgs : System.EventArgs
	{
		public TabMovedEventArgs(UltraTab value)
		{
			this.Tab = value;
		}

		public UltraTab Tab { get; private set; }
	}
}
