// Stand-in for the vendor control library (not its code): the image size slots of tile templates.
namespace Infragistics.Win.UltraWinLiveTileView.Internal
{
	public enum TileImageSize
	{
		None,
		ImageCollectionMain,
		ImageCollectionSmall,
		Small80x80,
		Small,
		SmallPortrait,
		Medium,
		Wide,
		Large,
		LargeImageCollection,
		Small60x60,
		Small45x65,
	}
}
