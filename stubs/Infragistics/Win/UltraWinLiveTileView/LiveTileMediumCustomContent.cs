// Stand-in for the vendor control library (not its code): medium tile content made of freely placed elements.
using System;

namespace Infragistics.Win.UltraWinLiveTileView
{
	[Serializable]
	public class LiveTileMediumCustomContent : LiveTileMediumContentBase
	{
	}
}
