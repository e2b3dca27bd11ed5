// Stand-in for the vendor control library (not its code): one frame of a wide live tile.
using System;

namespace Infragistics.Win.UltraWinLiveTileView
{
	[Serializable]
	public class LiveTileFrameWide : ITileFrame
	{
		public LiveTileWideContentBase Content { get; set; }
		public TimeSpan Interval { get; set; }
		public TileFrameAnimation Animation { get; set; }
	}
}
