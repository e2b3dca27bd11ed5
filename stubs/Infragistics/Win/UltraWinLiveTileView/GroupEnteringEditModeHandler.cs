// Stand-in for the vendor control library (not its code): handler of a group caption entering edit mode.
namespace Infragistics.Win.UltraWinLiveTileView
{
	public delegate void GroupEnteringEditModeHandler(object sender, GroupEnteringEditModeEventArgs e);
}
