// Stand-in for the vendor control library (not its code): font size slots of a tile font size set.
namespace Infragistics.Win.UltraWinLiveTileView
{
	public enum FontSize
	{
		Small = 0,
		Normal = 1,
		Heading = 2,
		Block = 3,
	}
}
