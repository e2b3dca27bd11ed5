// Stand-in for the vendor control library (not its code): handler of a tile click.
namespace Infragistics.Win.UltraWinLiveTileView
{
	public delegate void TileClickHandler(object sender, TileClickEventArgs e);
}
