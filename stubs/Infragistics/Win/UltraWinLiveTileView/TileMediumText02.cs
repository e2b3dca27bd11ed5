// Stand-in for the vendor control library (not its code): the medium tile template (medium text02).
using System;

namespace Infragistics.Win.UltraWinLiveTileView
{
	[Serializable]
	public class TileMediumText02 : LiveTileMediumContentBase
	{
		public TileMediumText02()
		{
		}
	}
}
