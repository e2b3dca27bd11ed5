// Stand-in for the vendor control library (not its code): the visible items of a list view or group, in order.
using System.Collections;
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinListView
{
	public class VisibleItemsCollection : IEnumerable<UltraListViewItem>
	{
		private readonly List<UltraListViewItem> items;

		internal VisibleItemsCollection(List<UltraListViewItem> items)
		{
			this.items = items;
		}

		public int Count
		{
			get { return this.items.Count; }
		}

		public UltraListViewItem this[int index]
		{
			get { return this.items[index]; }
		}

		public int IndexOf(UltraListViewItem item)
		{
			return this.items.IndexOf(item);
		}

		public IEnumerator<UltraListViewItem> GetEnumerator()
		{
			return this.items.GetEnumerator();
		}

		IEnumerator IEnumerable.GetEnumerator()
		{
			return this.GetEnumerator();
		}

		/// <summary>Orders items by their visible index (within their group when groups are shown).</summary>
		internal class SortByVisibleIndexComparer : IComparer
		{
			private readonly bool showGroups;

			internal SortByVisibleIndexComparer(bool showGroups)
			{
				this.showGroups = showGroups;
			}

			public int Compare(object x, object y)
			{
				UltraListViewItem a = (UltraListViewItem)x;
				UltraListViewItem b = (UltraListViewItem)y;
				return this.showGroups ? a.VisibleIndexInGroup.CompareTo(b.VisibleIndexInGroup) : a.VisibleIndex.CompareTo(b.VisibleIndex);
			}
		}
	}
}
