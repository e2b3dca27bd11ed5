// Stand-in for the vendor control library (not its code): the selected items of the list view (holds what is added).
using System.Collections;
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinListView
{
	public class UltraListViewSelectedItemsCollection : ICollection, IEnumerable<UltraListViewItem>
	{
		private readonly List<UltraListViewItem> items = new List<UltraListViewItem>();

		/// <summary>The list view whose selection this is: a change raises its ItemSelectionChanged.</summary>
		internal UltraListView Owner { get; set; }

		private void OnChanged()
		{
			if (this.Owner != null)
				this.Owner.OnItemSelectionChanged();
		}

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
			{
				this.items.Add(item);
				this.OnChanged();
			}
		}

		public void Remove(UltraListViewItem item)
		{
			if (this.items.Remove(item))
				this.OnChanged();
		}

		public bool Contains(UltraListViewItem item)
		{
			return this.items.Contains(item);
		}

		public void Clear()
		{
			if (this.items.Count == 0)
				return;
			this.items.Clear();
			this.OnChanged();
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
