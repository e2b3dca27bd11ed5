// Stand-in for the vendor control library (not its code): content shown by a tile.
namespace Infragistics.Win.UltraWinLiveTileView
{
	public interface ITileContent
	{
	}
}
