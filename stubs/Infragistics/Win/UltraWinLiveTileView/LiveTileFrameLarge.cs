// Stand-in for the vendor control library (not its code): one frame of a large live tile.
using System;

namespace Infragistics.Win.UltraWinLiveTileView
{
	[Serializable]
	public class LiveTileFrameLarge : ITileFrame
	{
		public LiveTileLargeContentBase Content { get; set; }
		public TimeSpan Interval { get; set; }
		public TileFrameAnimation Animation { get; set; }
	}
}
