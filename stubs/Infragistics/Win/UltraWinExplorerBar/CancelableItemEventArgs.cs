// Stand-in for the vendor control library (not its code): the item a cancelable explorer bar event is about.
namespace Infragistics.Win.UltraWinExplorerBar
{
	public class CancelableItemEventArgs : System.ComponentModel.CancelEventArgs
	{
		public CancelableItemEventArgs(UltraExplorerBarItem item)
		{
			this.Item = item;
		}

		public UltraExplorerBarItem Item { get; private set; }
	}
}
