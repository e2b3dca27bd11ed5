// Stand-in for the vendor control library (not its code): the owner of a tile view (the tile).
using Infragistics.Shared;

namespace Infragistics.Win.UltraWinLiveTileView
{
	internal interface ITileViewOwner
	{
		TileBase Tile { get; }
		void RaisePropChange(PropChangeInfo propChange);
	}
}
