// Stand-in for the vendor control library (not its code): a collection of live tile frames.
namespace Infragistics.Win.UltraWinLiveTileView
{
	internal interface IFramesCollection
	{
		int Count { get; }
		LiveTileContentBase GetContent(int index);
		ITileFrame GetFrame(int index);
	}
}
