// Stand-in for the vendor control library (not its code): the sizes a tile can take.
namespace Infragistics.Win.UltraWinLiveTileView
{
	public enum TileSize
	{
		Small,
		Medium,
		Wide,
		Large,
		OneByOne,
		FourByOne,
		FourByTwo,
	}
}
