// Stand-in for the vendor control library (not its code): a captioned group of tiles.
using System;
using Infragistics.Shared;

namespace Infragistics.Win.UltraWinLiveTileView
{
	/// <summary>
	/// Reaches its control and index through the owning collection, giving null and -1 when in
	/// none; tiles made lazily.
	/// </summary>
	[Serializable]
	public class TileGroup : KeyedSubObjectBase
	{
		private TilesCollection tiles;
		private TileGroupTextAreaAppearanceSet textAreaAppearance;

		public TileGroup()
		{
		}

		public TileGroup(string key)
		{
			this.Key = key;
		}

		public string Text { get; set; }

		public TilesCollection Tiles
		{
			get { return this.tiles ?? (this.tiles = new TilesCollection(this)); }
		}

		private TileAppearanceSet appearance;

		/// <summary>The group's appearances, made on first use.</summary>
		public TileAppearanceSet Appearance
		{
			get { return this.appearance ?? (this.appearance = new TileAppearanceSet()); }
		}

		public TileGroupTextAreaAppearanceSet TextAreaAppearance
		{
			get { return this.textAreaAppearance ?? (this.textAreaAppearance = new TileGroupTextAreaAppearanceSet()); }
		}

		internal TileGroupsCollection Collection { get; set; }

		public int Index
		{
			get { return this.Collection != null ? this.Collection.IndexOf(this) : -1; }
		}

		public UltraLiveTileView Control
		{
			get { return this.Collection != null ? this.Collection.Control : null; }
		}
	}
}
