// Stand-in for the vendor control library (not its code): schedules the frames of live tiles.
using System;

namespace Infragistics.Win.UltraWinLiveTileView.Internal
{
	internal class TileFrameManager
	{
		internal void VerifyTile(LiveTile tile, DateTime now)
		{
		}
	}
}
