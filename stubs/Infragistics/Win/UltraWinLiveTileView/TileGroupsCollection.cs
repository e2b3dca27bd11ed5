// Stand-in for the vendor control library (not its code): the tile groups of a tile view.
using System;
using System.Collections.ObjectModel;

namespace Infragistics.Win.UltraWinLiveTileView
{
	public class TileGroupsCollection : Collection<TileGroup>
	{
		internal TileGroupsCollection(UltraLiveTileView control)
		{
			this.Control = control;
		}

		internal UltraLiveTileView Control { get; private set; }

		public TileGroup Add(string key)
		{
			TileGroup group = new TileGroup(key);
			this.Add(group);
			return group;
		}

		public TileGroup this[string key]
		{
			get
			{
				foreach (TileGroup group in this)
					if (group.Key == key)
						return group;
				return null;
			}
		}

		protected override void InsertItem(int index, TileGroup item)
		{
			item.Collection = this;
			base.InsertItem(index, item);
		}

		protected override void ClearItems()
		{
			foreach (TileGroup group in this)
				group.Collection = null;
			base.ClearItems();
		}
	}
}
