// Stand-in for the vendor control library (not its code): the animation between tile frames.
namespace Infragistics.Win.UltraWinLiveTileView
{
	public enum TileFrameAnimation
	{
		None,
		Fade,
	}
}
