// Stand-in for the vendor control library (not its code): the item that was dropped.
namespace Infragistics.Win.UltraWinExplorerBar
{
	public class ItemDroppedEventArgs : System.EventArgs
	{
		public ItemDroppedEventArgs(UltraExplorerBarItem item)
		{
			this.Item = item;
		}

		public UltraExplorerBarItem Item { get; private set; }
	}
}
