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

		/// <summary>Adds a static tile with the key and returns it.</summary>
		public StaticTile AddStaticTile(string key)
		{
			StaticTile tile = new StaticTile();
			tile.Key = key;
			this.Add(tile);
			return tile;
		}

		/// <summary>Adds a live tile with the key and returns it.</summary>
		public LiveTile AddLiveTile(string key)
		{
			LiveTile tile = new LiveTile();
			tile.Key = key;
			this.Add(tile);
			return tile;
		}

		// Each change repaints the group's view, so an added or removed tile shows at once.
		protected override void InsertItem(int index, TileBase item)
		{
			item.Group = this.group;
			base.InsertItem(index, item);
			if (this.group.Control != null)
				this.group.Control.OnItemAdded(item);
		}

		protected override void RemoveItem(int index)
		{
			base.RemoveItem(index);
			this.Repaint();
		}

		protected override void ClearItems()
		{
			base.ClearItems();
			this.Repaint();
		}

		private void Repaint()
		{
			if (this.group.Control != null)
				this.group.Control.Invalidate();
		}
	}
}
