// Stand-in for the vendor control library (not its code): flags of the sizes a tile allows.
using System;

namespace Infragistics.Win.UltraWinLiveTileView
{
	[Flags]
	public enum TileSizing
	{
		None = 0,
		Small = 1,
		Medium = 2,
		Wide = 4,
		Large = 8,
	}
}
