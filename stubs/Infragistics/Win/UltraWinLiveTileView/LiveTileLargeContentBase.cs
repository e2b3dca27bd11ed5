// Stand-in for the vendor control library (not its code): base of the content of a large live tile frame.
using System;

namespace Infragistics.Win.UltraWinLiveTileView
{
	[Serializable]
	public abstract class LiveTileLargeContentBase : LiveTileContentBase
	{
	}
}
