// Stand-in for the vendor control library (not its code): the items of a list bar group, looked up by index or key.
using System.Collections;
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinListBar
{
	public class ItemsCollection : IEnumerable<Item>
	{
		private readonly List<Item> items = new List<Item>();
		private readonly Group group;

		internal ItemsCollection(Group group)
		{
			this.group = group;
		}

		public int Count
		{
			get { return this.items.Count; }
		}

		public Item this[int index]
		{
			get { return this.items[index]; }
		}

		/// <summary>The item with the key (an unknown key throws).</summary>
		public Item this[string key]
		{
			get
			{
				Item item = this.items.Find(i => i.Key == key);
				if (item == null)
					throw new KeyNotFoundException("No item with the key '" + key + "'.");
				return item;
			}
		}

		public bool Exists(string key)
		{
			return this.items.Exists(i => i.Key == key);
		}

		public Item Add(string key, string text)
		{
			Item item = new Item(key, text) { Group = this.group };
			this.items.Add(item);
			this.group.Invalidate();
			return item;
		}

		public void Remove(Item item)
		{
			if (this.items.Remove(item))
				item.Group = null;
			this.group.Invalidate();
		}

		public IEnumerator<Item> GetEnumerator()
		{
			return this.items.GetEnumerator();
		}

		IEnumerator IEnumerable.GetEnumerator()
		{
			return this.GetEnumerator();
		}
	}
}
