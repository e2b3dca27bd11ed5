// Stand-in for the vendor control library (not its code): the items of a gallery tool, looked up by key.
using System.Collections;
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinToolbars
{
	public class GalleryToolItemCollection : IEnumerable<GalleryToolItem>
	{
		private readonly List<GalleryToolItem> items = new List<GalleryToolItem>();

		public int Count
		{
			get { return this.items.Count; }
		}

		public GalleryToolItem this[int index]
		{
			get { return this.items[index]; }
		}

		public GalleryToolItem this[string key]
		{
			get { return this.items.Find(item => item.Key == key); }
		}

		public GalleryToolItem Add(string key)
		{
			GalleryToolItem item = new GalleryToolItem(key);
			this.items.Add(item);
			return item;
		}

		public bool Exists(string key)
		{
			return this.items.Exists(item => item.Key == key);
		}

		public IEnumerator<GalleryToolItem> GetEnumerator()
		{
			return this.items.GetEnumerator();
		}

		IEnumerator IEnumerable.GetEnumerator()
		{
			return this.GetEnumerator();
		}
	}
}
