// Stand-in for the vendor control library (not its code): the wide tile templates.
namespace Infragistics.Win.UltraWinLiveTileView.Internal
{
	internal enum TileTemplateWide
	{
		TileWideSmallImageAndText03,
		TileWideSmallImageAndText04,
		TileWideSmallImageAndText05,
		TileWideBlockAndText01,
		TileWideBlockAndText02,
		TileWideImage,
		TileWideImageAndText01,
		TileWideImageAndText02,
		TileWideImageCollection,
		TileWideSmallImageAndText01,
		TileWideSmallImageAndText02,
		TileWideText01,
		TileWideText02,
		TileWideText03,
		TileWideText04,
		TileWideText05,
		TileWideText06,
		TileWideText07,
		TileWideText08,
		TileWideText09,
		TileWideText10,
		TileWideText11,
	}
}
