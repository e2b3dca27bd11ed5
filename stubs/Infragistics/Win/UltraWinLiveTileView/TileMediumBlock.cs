// Stand-in for the vendor control library (not its code): the medium tile template (medium block).
using System;

namespace Infragistics.Win.UltraWinLiveTileView
{
	[Serializable]
	public class TileMediumBlock : LiveTileMediumContentBase
	{
		public TileMediumBlock()
		{
		}
	}
}
