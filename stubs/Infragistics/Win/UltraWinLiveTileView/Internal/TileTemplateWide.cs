// Stand-in for the vendor control library (not its code): the wide tile templates.
namespace Infragistics.Win.UltraWinLiveTileView.Internal
{
	internal enum TileTemplateWide
	{
		TileWideSmallImageAndText03,
		TileWideSmallImageAndText04,
		TileWideSmallImageAndText05,
	}
}
