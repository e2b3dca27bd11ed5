// Stand-in for the vendor control library (not its code): the medium tile template (medium text03).
using System;

namespace Infragistics.Win.UltraWinLiveTileView
{
	[Serializable]
	public class TileMediumText03 : LiveTileMediumContentBase
	{
		public TileMediumText03()
		{
		}
	}
}
