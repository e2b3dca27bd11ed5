// Stand-in for the vendor control library (not its code): the item an explorer bar event is about.
namespace Infragistics.Win.UltraWinExplorerBar
{
	public class ItemEventArgs : System.EventArgs
	{
		public ItemEventArgs(UltraExplorerBarItem item)
		{
			this.Item = item;
		}

		public UltraExplorerBarItem Item { get; private set; }
	}
}
