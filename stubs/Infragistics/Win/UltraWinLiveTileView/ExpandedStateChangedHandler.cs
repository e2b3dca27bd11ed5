// Stand-in for the vendor control library (not its code): handler of a change between expanded and collapsed view, after it happened.
namespace Infragistics.Win.UltraWinLiveTileView
{
	public delegate void ExpandedStateChangedHandler(object sender, ExpandedStateChangedEventArgs e);
}
