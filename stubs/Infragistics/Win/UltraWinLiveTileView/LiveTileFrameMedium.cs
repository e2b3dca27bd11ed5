// Stand-in for the vendor control library (not its code): one frame of a medium live tile.
using System;

namespace Infragistics.Win.UltraWinLiveTileView
{
	[Serializable]
	public class LiveTileFrameMedium : ITileFrame
	{
		public LiveTileMediumContentBase Content { get; set; }
		public TimeSpan Interval { get; set; }
		public TileFrameAnimation Animation { get; set; }
	}
}
