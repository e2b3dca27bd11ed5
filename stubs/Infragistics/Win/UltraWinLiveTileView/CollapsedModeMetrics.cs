// Stand-in for the vendor control library (not its code): the metrics of the tile view's collapsed (zoomed out) mode.
using System;

namespace Infragistics.Win.UltraWinLiveTileView
{
	[Serializable]
	internal class CollapsedModeMetrics : ResolutionIndependentMetrics
	{
		internal CollapsedModeMetrics(UltraLiveTileViewMetrics owner) : base(ResolutionScale.Scale100Percent)
		{
			this.Initialize(owner);
		}
	}
}
