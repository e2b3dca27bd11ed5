// Stand-in for the vendor control library (not its code): data of a tile drag step (cancelable).
using System.ComponentModel;

namespace Infragistics.Win.UltraWinLiveTileView
{
	public class TileDraggingEventArgs : CancelEventArgs
	{
		public TileDraggingEventArgs(TileBase tile, DragPhase phase)
		{
			this.Tile = tile;
			this.Phase = phase;
		}

		public TileBase Tile { get; private set; }
		public DragPhase Phase { get; private set; }
	}
}
