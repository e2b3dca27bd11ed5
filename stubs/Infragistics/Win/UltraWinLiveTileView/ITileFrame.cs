// Stand-in for the vendor control library (not its code): one frame of a live tile.
using System;

namespace Infragistics.Win.UltraWinLiveTileView
{
	public interface ITileFrame
	{
		TimeSpan Interval { get; }
		TileFrameAnimation Animation { get; }
	}
}
