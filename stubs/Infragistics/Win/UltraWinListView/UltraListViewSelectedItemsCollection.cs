// Stand-in for the vendor control library (not its code): the selected items of the list view (holds what is added).
using System.Collections;
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinListView
{
	public class UltraListViewSelectedItemsCollection : ICollection, IEnumerable<UltraListViewItem>
	{
		private readonly List<UltraListViewItem> items = new List<UltraListViewItem>();

		public int Count
		{
			get { return this.items.Count; }
		}

		public UltraListViewItem this[int index]
		{
			get { return this.items[index]; }
		}

		public void Add(UltraListViewItem item)
		{
			if (!this.items.Contains(item))
				this.items.Add(item);
		}

		public void Remove(UltraListViewItem item)
		{
			this.items.Remove(item);
		}

		public bool Contains(UltraListViewItem item)
		{
			return this.items.Contains(item);
		}

		public void Clear()
		{
			this.items.Clear();
		}

		public IEnumerator<UltraListViewItem> GetEnumerator()
		{
			return this.items.GetEnumerator();
		}

		IEnumerator IEnumerable.GetEnumerator()
		{
			return this.GetEnumerator();
		}

		void ICollection.CopyTo(System.Array array, int index)
		{
			((ICollection)this.items).CopyTo(array, index);
		}

		bool ICollection.IsSynchronized
		{
			get { return false; }
		}

		object ICollection.SyncRoot
		{
			get { return this; }
		}
	}
}
