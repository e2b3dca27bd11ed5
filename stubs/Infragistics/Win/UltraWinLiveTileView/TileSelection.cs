// Stand-in for the vendor control library (not its code): how many tiles can be selected.
namespace Infragistics.Win.UltraWinLiveTileView
{
	public enum TileSelection
	{
		OnlyOne,
		Disabled,
	}
}
