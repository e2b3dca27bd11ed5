// Stand-in for the vendor control library (not its code): the metrics custom tile content was laid out for.
using System;

namespace Infragistics.Win.UltraWinLiveTileView
{
	[Serializable]
	public class LiveTileContentDesignMetrics
	{
		public ResolutionScale ResolutionScale { get; set; } = ResolutionScale.Scale100Percent;
		public int TileSizeSmall { get; set; }
		public int TileSpacing { get; set; }
	}
}
