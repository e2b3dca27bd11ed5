// Stand-in for the vendor control library (not its code): the selected tiles of a tile view.
using System.Collections.ObjectModel;

namespace Infragistics.Win.UltraWinLiveTileView
{
	public class SelectedTilesCollection : Collection<TileBase>
	{
	}
}
