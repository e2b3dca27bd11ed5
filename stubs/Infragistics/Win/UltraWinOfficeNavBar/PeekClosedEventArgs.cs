// Stand-in for the vendor control library (not its code): the arguments of the event raised after an item's peek closed.
namespace Infragistics.Win.UltraWinOfficeNavBar
{
	public class PeekClosedEventArgs : System.EventArgs
	{
		public PeekClosedEventArgs(NavBarItem item)
		{
			this.Item = item;
		}

		public NavBarItem Item { get; private set; }
	}
}
