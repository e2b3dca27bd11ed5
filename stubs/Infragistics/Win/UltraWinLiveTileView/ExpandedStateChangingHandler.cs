// Stand-in for the vendor control library (not its code): handler of a change between expanded and collapsed view.
namespace Infragistics.Win.UltraWinLiveTileView
{
	public delegate void ExpandedStateChangingHandler(object sender, ExpandedStateChangingEventArgs e);
}
