// Stand-in for the vendor control library (not its code): the items of the list view.
using System.Collections;
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinListView
{
	public class UltraListViewItemsCollection : IEnumerable<UltraListViewItem>
	{
		private readonly List<UltraListViewItem> items = new List<UltraListViewItem>();
		private readonly UltraListView control;

		internal UltraListViewItemsCollection(UltraListView control)
		{
			this.control = control;
		}

		public int Count
		{
			get { return this.items.Count; }
		}

		public UltraListViewItem this[int index]
		{
			get { return this.items[index]; }
		}

		/// <summary>Adds an item with the key and no value yet.</summary>
		public UltraListViewItem Add(string key)
		{
			return this.Add(key, null);
		}

		public UltraListViewItem Add(string key, object value)
		{
			UltraListViewItem item = new UltraListViewItem(value, null) { Key = key };
			this.Add(item);
			return item;
		}

		public void Add(UltraListViewItem item)
		{
			item.Control = this.control;
			this.items.Add(item);
			// The list shows the added item at once.
			if (this.control != null)
				this.control.Invalidate();
		}

		public void Clear()
		{
			this.items.Clear();
			if (this.control != null)
			{
				// A list filled anew shows from its top.
				this.control.ScrollManager.ScrollPosition = System.Drawing.Point.Empty;
				this.control.SelectedItems.Clear();
				this.control.Invalidate();
			}
		}

		/// <summary>Removes the item (and from the selection).</summary>
		public void Remove(UltraListViewItem item)
		{
			this.items.Remove(item);
			if (this.control != null)
			{
				this.control.SelectedItems.Remove(item);
				this.control.Invalidate();
			}
		}

		public void AddRange(UltraListViewItem[] items)
		{
			foreach (UltraListViewItem item in items)
				this.Add(item);
		}

		public IEnumerator<UltraListViewItem> GetEnumerator()
		{
			return this.items.GetEnumerator();
		}

		IEnumerator IEnumerable.GetEnumerator()
		{
			return this.GetEnumerator();
		}
	}
}
