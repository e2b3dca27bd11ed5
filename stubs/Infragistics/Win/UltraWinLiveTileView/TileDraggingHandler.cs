// Stand-in for the vendor control library (not its code): handler of a tile drag step.
namespace Infragistics.Win.UltraWinLiveTileView
{
	public delegate void TileDraggingHandler(object sender, TileDraggingEventArgs e);
}
