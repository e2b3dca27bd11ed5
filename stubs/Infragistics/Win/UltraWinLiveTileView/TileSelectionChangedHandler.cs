// Stand-in for the vendor control library (not its code): handler of a change of the selected tiles.
namespace Infragistics.Win.UltraWinLiveTileView
{
	public delegate void TileSelectionChangedHandler(object sender, TileSelectionChangedEventArgs e);
}
