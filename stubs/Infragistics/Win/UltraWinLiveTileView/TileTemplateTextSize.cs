// Stand-in for the vendor control library (not its code): the text sizes of tile templates.
namespace Infragistics.Win.UltraWinLiveTileView
{
	public enum TileTemplateTextSize
	{
		Small = 0,
		Normal = 1,
		Heading = 2,
		Block = 3,
	}
}
