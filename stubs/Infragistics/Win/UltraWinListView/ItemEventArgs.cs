// Stand-in for the vendor control library (not its code): event data naming a list view item.
using System;

namespace Infragistics.Win.UltraWinListView
{
	public class ItemEventArgs : EventArgs
	{
		public ItemEventArgs(UltraListViewItem item)
		{
			this.Item = item;
		}

		public UltraListViewItem Item { get; private set; }
	}
}
