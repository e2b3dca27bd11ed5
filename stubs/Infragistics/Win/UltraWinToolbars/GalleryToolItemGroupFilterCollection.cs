// Stand-in for the vendor control library (not its code): the group filters of a gallery, by key.
using System.Collections.ObjectModel;

namespace Infragistics.Win.UltraWinToolbars
{
	public class GalleryToolItemGroupFilterCollection : KeyedCollection<string, GalleryToolItemGroupFilter>
	{
		public GalleryToolItemGroupFilter Add(string key)
		{
			GalleryToolItemGroupFilter filter = new GalleryToolItemGroupFilter(key);
			this.Add(filter);
			return filter;
		}

		protected override string GetKeyForItem(GalleryToolItemGroupFilter item)
		{
			return item.Key;
		}
	}
}
