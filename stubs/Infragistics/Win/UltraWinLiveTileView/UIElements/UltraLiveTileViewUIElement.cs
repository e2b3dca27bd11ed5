// Stand-in for the vendor control library (not its code): the element covering a tile view, with an element for each tile in view.
using System.Collections.Generic;
using System.Drawing;

namespace Infragistics.Win.UltraWinLiveTileView.UIElements
{
	public class UltraLiveTileViewUIElement : ControlUIElementBase
	{
		public UltraLiveTileViewUIElement(UltraLiveTileView control) : base(control, control, false)
		{
		}

		protected override void PositionChildElements()
		{
			this.ChildElements.Clear();
			UltraLiveTileView view = (UltraLiveTileView)this.Control;
			foreach (KeyValuePair<object, Rectangle> item in view.GetTileBounds())
			{
				TileUIElement element = new TileUIElement(this, (TileBase)item.Key);
				element.Rect = item.Value;
				this.ChildElements.Add(element);
			}
		}
	}
}
