// Stand-in for the vendor control library (not its code): the item a dragged item is over.
namespace Infragistics.Win.UltraWinExplorerBar
{
	public class ItemDragOverEventArgs : System.EventArgs
	{
		public ItemDragOverEventArgs(UltraExplorerBarItem item)
		{
			this.Item = item;
		}

		public UltraExplorerBarItem Item { get; private set; }
	}
}
