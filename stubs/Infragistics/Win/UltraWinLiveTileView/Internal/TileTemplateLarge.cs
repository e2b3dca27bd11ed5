// Stand-in for the vendor control library (not its code): the large tile templates.
namespace Infragistics.Win.UltraWinLiveTileView.Internal
{
	internal enum TileTemplateLarge
	{
		TileLargeBlockAndText01,
		TileLargeBlockAndText02,
		TileLargeImage,
		TileLargeImageAndText01,
		TileLargeImageAndText02,
		TileLargeImageAndTextOverlay01,
		TileLargeImageAndTextOverlay02,
		TileLargeImageAndTextOverlay03,
		TileLargeImageCollection,
		TileLargeImageCollectionAndText01,
		TileLargeImageCollectionAndText02,
		TileLargeSmallImagesAndTextList01,
		TileLargeSmallImagesAndTextList02,
		TileLargeSmallImagesAndTextList03,
		TileLargeSmallImagesAndTextList04,
		TileLargeText01,
		TileLargeText02,
		TileLargeText03,
		TileLargeText04,
		TileLargeText05,
		TileLargeText06,
		TileLargeText07,
		TileLargeText08,
		TileLargeTextList01,
		TileLargeTextList02,
		TileLargeTextList03,
	}
}
