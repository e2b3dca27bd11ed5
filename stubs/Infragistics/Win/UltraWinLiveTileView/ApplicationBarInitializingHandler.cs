// Stand-in for the vendor control library (not its code): handler for filling the bar shown for a tile.
namespace Infragistics.Win.UltraWinLiveTileView
{
	public delegate void ApplicationBarInitializingHandler(object sender, ApplicationBarInitializingEventArgs e);
}
