// Stand-in for the vendor control library (not its code): the groups of a gallery, by key.
using System.Collections.ObjectModel;

namespace Infragistics.Win.UltraWinToolbars
{
	public class GalleryToolItemGroupCollection : KeyedCollection<string, GalleryToolItemGroup>
	{
		public GalleryToolItemGroup Add(string key)
		{
			GalleryToolItemGroup group = new GalleryToolItemGroup(key);
			this.Add(group);
			return group;
		}

		protected override string GetKeyForItem(GalleryToolItemGroup item)
		{
			return item.Key;
		}
	}
}
