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
	}
}
