// Stand-in for the vendor control library (not its code): data of a change of the selected tiles.
using System;
using System.Collections.Generic;
using System.Collections.ObjectModel;

namespace Infragistics.Win.UltraWinLiveTileView
{
	public class TileSelectionChangedEventArgs : EventArgs
	{
		public TileSelectionChangedEventArgs(IList<TileBase> selectedTiles)
		{
			this.SelectedTiles = new ReadOnlyCollection<TileBase>(new List<TileBase>(selectedTiles));
		}

		/// <summary>The tiles selected after the change.</summary>
		public ReadOnlyCollection<TileBase> SelectedTiles { get; private set; }
	}
}
