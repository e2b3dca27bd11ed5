// Stand-in for the vendor control library (not its code): the arguments of the event raised after an Office navigation bar's selected item changes.
namespace Infragistics.Win.UltraWinOfficeNavBar
{
	public class SelectedItemChangedEventArgs : System.EventArgs
	{
		public SelectedItemChangedEventArgs(NavBarItem item)
		{
			this.Item = item;
		}

		public NavBarItem Item { get; private set; }
	}
}
