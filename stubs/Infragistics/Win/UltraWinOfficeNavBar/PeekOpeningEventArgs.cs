// Stand-in for the vendor control library (not its code): the arguments of the event raised before an item's peek opens: the handler hands over the control to show in it, or cancels.
namespace Infragistics.Win.UltraWinOfficeNavBar
{
	public class PeekOpeningEventArgs : System.ComponentModel.CancelEventArgs
	{
		public PeekOpeningEventArgs(NavBarItem item)
		{
			this.Item = item;
		}

		public NavBarItem Item { get; private set; }
		public System.Windows.Forms.Control PeekContent { get; set; }
	}
}
