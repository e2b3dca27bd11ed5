// Stand-in for the vendor control library (not its code): data for filling the bar shown for a tile (cancelable).
using System.ComponentModel;

namespace Infragistics.Win.UltraWinLiveTileView
{
	public class ApplicationBarInitializingEventArgs : CancelEventArgs
	{
		private readonly ApplicationBarButtonsCollection buttonsLeft = new ApplicationBarButtonsCollection();

		public ApplicationBarInitializingEventArgs(TileBase tile, bool showDefaultButtons)
		{
			this.Tile = tile;
			this.ShowDefaultButtons = showDefaultButtons;
		}

		public TileBase Tile { get; private set; }
		public bool ShowDefaultButtons { get; set; }

		public ApplicationBarButtonsCollection ButtonsLeft
		{
			get { return this.buttonsLeft; }
		}
	}
}
