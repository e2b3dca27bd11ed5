// Stand-in for the vendor control library (not its code): the element of one tile of a tile view (its context the tile).
namespace Infragistics.Win.UltraWinLiveTileView.UIElements
{
	public class TileUIElement : UIElement
	{
		public TileUIElement(UIElement parent, TileBase tile) : base(parent)
		{
			this.PrimaryContext = tile;
		}

		public TileBase Tile
		{
			get { return (TileBase)this.PrimaryContext; }
		}
	}
}
