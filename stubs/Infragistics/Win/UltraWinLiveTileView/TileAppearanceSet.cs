// Stand-in for the vendor control library (not its code): the appearances of tiles and tile content per state.
using System;

namespace Infragistics.Win.UltraWinLiveTileView
{
	[Serializable]
	public class TileAppearanceSet : AppearanceSetBase
	{
	}
}
