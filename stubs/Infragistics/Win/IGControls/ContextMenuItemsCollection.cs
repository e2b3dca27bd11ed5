// Stand-in for the vendor control library (not its code): the items of a context menu manager.
using System.Collections;
using System.Collections.Generic;

namespace Infragistics.Win.IGControls
{
	public class ContextMenuItemsCollection : IEnumerable
	{
		private readonly List<ContextMenuItem> items = new List<ContextMenuItem>();

		public ContextMenuItem Add(string text)
		{
			ContextMenuItem item = new ContextMenuItem(text);
			this.items.Add(item);
			return item;
		}

		public void Clear()
		{
			this.items.Clear();
		}

		public int Count
		{
			get { return this.items.Count; }
		}

		public ContextMenuItem this[int index]
		{
			get { return this.items[index]; }
		}

		public IEnumerator GetEnumerator()
		{
			return this.items.GetEnumerator();
		}
	}
}
