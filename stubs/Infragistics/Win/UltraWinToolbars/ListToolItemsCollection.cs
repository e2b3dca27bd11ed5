// Stand-in for the vendor control library (not its code): the items of a list tool, looked up by key.
using System.Collections;
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinToolbars
{
	public class ListToolItemsCollection : IEnumerable<ListToolItem>
	{
		private readonly List<ListToolItem> items = new List<ListToolItem>();

		public int Count
		{
			get { return this.items.Count; }
		}

		public ListToolItem this[int index]
		{
			get { return this.items[index]; }
		}

		public ListToolItem this[string key]
		{
			get { return this.items.Find(i => i.Key == key); }
		}

		public bool Exists(string key)
		{
			return this.items.Exists(i => i.Key == key);
		}

		public void Clear()
		{
			this.items.Clear();
		}

		public ListToolItem Add(string key, string text)
		{
			return this.Insert(this.items.Count, key, text);
		}

		public ListToolItem Insert(int index, string key, string text)
		{
			ListToolItem item = new ListToolItem(key, text);
			this.items.Insert(index, item);
			return item;
		}

		public IEnumerator<ListToolItem> GetEnumerator()
		{
			return this.items.GetEnumerator();
		}

		IEnumerator IEnumerable.GetEnumerator()
		{
			return this.GetEnumerator();
		}
	}
}
