// Stand-in for the vendor control library (not its code): base of the content a live tile frame shows.
using System;

namespace Infragistics.Win.UltraWinLiveTileView
{
	[Serializable]
	public abstract class LiveTileContentBase : ITileContent
	{
		private TileAppearanceSet appearance;
		private LiveTileContentDesignMetrics designMetrics;
		private LiveTileContentElementsCollection elements;

		public TileAppearanceSet Appearance
		{
			get { return this.appearance ?? (this.appearance = new TileAppearanceSet()); }
		}

		public LiveTileContentDesignMetrics DesignMetrics
		{
			get { return this.designMetrics ?? (this.designMetrics = new LiveTileContentDesignMetrics()); }
		}

		public LiveTileContentElementsCollection Elements
		{
			get { return this.elements ?? (this.elements = new LiveTileContentElementsCollection()); }
		}
	}
}
