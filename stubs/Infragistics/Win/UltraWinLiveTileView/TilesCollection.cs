// Stand-in for the vendor control library (not its code): the tiles of a tile group, keyed by tile key.
using System;
using System.Collections.ObjectModel;

namespace Infragistics.Win.UltraWinLiveTileView
{
	[Serializable]
	public class TilesCollection : Collection<TileBase>
	{
		private readonly TileGroup group;

		internal TilesCollection(TileGroup group)
		{
			this.group = group;
		}

		public TileBase this[string key]
		{
			get
			{
				TileBase tile;
				return this.TryGetValue(key, out tile) ? tile : null;
			}
		}

		public bool TryGetValue(string key, out TileBase tile)
		{
			foreach (TileBase item in this)
			{
				if (item.Key == key)
				{
					tile = item;
					return true;
				}
			}
			tile = null;
			return false;
		}

		protected override void InsertItem(int index, TileBase item)
		{
			item.Group = this.group;
			base.InsertItem(index, item);
		}
	}
}
