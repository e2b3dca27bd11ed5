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

		/// <summary>Adds a group with the key and caption text.</summary>
		public TileGroup Add(string key, string text)
		{
			TileGroup group = this.Add(key);
			group.Text = text;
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

		/// <summary>Removes the group with the key (nothing when there is none).</summary>
		public void Remove(string key)
		{
			TileGroup group = this[key];
			if (group != null)
				this.Remove(group);
		}

		// Each change repaints the view, so an added or removed group shows at once.
		protected override void InsertItem(int index, TileGroup item)
		{
			item.Collection = this;
			base.InsertItem(index, item);
			this.Control.OnItemAdded(item);
		}

		protected override void RemoveItem(int index)
		{
			this[index].Collection = null;
			base.RemoveItem(index);
			this.Control.Invalidate();
		}

		protected override void ClearItems()
		{
			foreach (TileGroup group in this)
				group.Collection = null;
			base.ClearItems();
			this.Control.Invalidate();
		}
	}
}
