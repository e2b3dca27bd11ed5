// Stand-in for the vendor control library (not its code): an object that owns named image sets of a tile.
namespace Infragistics.Win.UltraWinLiveTileView
{
	internal interface IMultiResolutionTileImageSetOwner
	{
		UltraLiveTileView Control { get; }
		MultiResolutionTileImageSet GetImageSet(string name);
		void SetImageSet(string name, MultiResolutionTileImageSet value);
	}
}
