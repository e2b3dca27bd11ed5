// Stand-in for the vendor control library (not its code): a named group of a gallery's items (by item key).
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinToolbars
{
	public class GalleryToolItemGroup
	{
		internal GalleryToolItemGroup(string key)
		{
			this.Key = key;
		}

		public string Key { get; private set; }
		public string Text { get; set; }

		/// <summary>The keys of the group's items.</summary>
		public KeysCollection Items { get; } = new KeysCollection();
	}
}
