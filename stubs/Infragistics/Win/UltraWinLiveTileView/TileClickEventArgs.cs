// Stand-in for the vendor control library (not its code): data of a tile click.
using System;

namespace Infragistics.Win.UltraWinLiveTileView
{
	public class TileClickEventArgs : EventArgs
	{
		public TileClickEventArgs(TileBase tile)
		{
			this.Tile = tile;
		}

		public TileBase Tile { get; private set; }
	}
}
