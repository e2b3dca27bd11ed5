// Stand-in for the vendor control library (not its code): the appearances of a tile group's caption area per state.
using System;

namespace Infragistics.Win.UltraWinLiveTileView
{
	[Serializable]
	public class TileGroupTextAreaAppearanceSet : AppearanceSetBase
	{
	}
}
