// Stand-in for the vendor control library (not its code): event data of an item about to be edited (Cancel keeps it out of edit mode).
namespace Infragistics.Win.UltraWinListView
{
	public class ItemEnteringEditModeEventArgs : ItemEventArgs
	{
		public ItemEnteringEditModeEventArgs(UltraListViewItem item) : base(item)
		{
		}

		public bool Cancel { get; set; }
	}
}
