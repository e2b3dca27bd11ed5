// Stand-in for the vendor control library (not its code): event data of a list view item's double click.
namespace Infragistics.Win.UltraWinListView
{
	public class ItemDoubleClickEventArgs : ItemEventArgs
	{
		public ItemDoubleClickEventArgs(UltraListViewItem item) : base(item)
		{
		}
	}
}
