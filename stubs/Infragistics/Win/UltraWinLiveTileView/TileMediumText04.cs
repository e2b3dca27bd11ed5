// Stand-in for the vendor control library (not its code): the medium tile template (medium text04).
using System;

namespace Infragistics.Win.UltraWinLiveTileView
{
	[Serializable]
	public class TileMediumText04 : LiveTileMediumContentBase
	{
		public TileMediumText04()
		{
		}
	}
}
