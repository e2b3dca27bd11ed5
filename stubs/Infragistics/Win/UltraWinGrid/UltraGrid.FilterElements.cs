// Stand-in for the vendor control library (not its code): the draw and creation filters on the parts the grid paints itself
// (the rest of the grid is in UltraGrid.cs). The grid paints its headers, cells and preview lines directly, so it asks the draw
// filter with an element standing for each part it is about to draw (a cell's focus rectangle, a cell's text, a header's sort
// indicator), and draws the elements a creation filter added to its element tree (a check box in a header, a button in a
// preview line) over the parts they belong to.
using System.Drawing;

namespace Infragistics.Win.UltraWinGrid
{
	public partial class UltraGrid
	{
		/// <summary>The element of the type with the context in the grid's element tree, where a creation filter may have added to it (null without a creation filter).</summary>
		private UIElement CreatedElement(System.Type type, object context)
		{
			return this.CreationFilter == null ? null : this.displayLayout.UIElement.GetDescendant(type, context);
		}

		/// <summary>Draws what a creation filter added below the element: buttons and check boxes as such, other elements by their own drawing; the grid's own text elements it has drawn already (their children it draws).</summary>
		private void DrawCreatedElements(Graphics graphics, UIElement element)
		{
			if (element == null)
				return;
			foreach (UIElement child in element.ChildElements)
			{
				ButtonUIElementBase button = child as ButtonUIElementBase;
				if (button != null)
					button.Draw(graphics, this.Font);
				else if (child is TextUIElement)
					this.DrawCreatedElements(graphics, child);
				else
					child.DrawElement(graphics);
			}
		}

		/// <summary>The colour to draw the cell's text in: the draw filter is given the cell's text element with that colour at AfterDrawElement, and the text is drawn in the colour it leaves.</summary>
		private Color FilteredCellTextColor(Graphics graphics, UltraGridCell cell, Rectangle textBounds, Color fore)
		{
			if (this.DrawFilter == null)
				return fore;
			RowUIElement row = new RowUIElement(this.displayLayout.UIElement, cell.Row);
			TextUIElement text = new TextUIElement(new CellUIElement(row, cell), cell.Text) { Rect = textBounds };
			UIElementDrawParams drawParams = new UIElementDrawParams { Graphics = graphics, Element = text, ElementDrawingRect = textBounds, Font = this.Font, DrawPhase = DrawPhase.AfterDrawElement };
			drawParams.AppearanceData.ForeColor = fore;
			if ((this.DrawFilter.GetPhasesToFilter(ref drawParams) & DrawPhase.AfterDrawElement) != 0)
				this.DrawFilter.DrawElement(DrawPhase.AfterDrawElement, ref drawParams);
			return drawParams.AppearanceData.ForeColor.IsEmpty ? fore : drawParams.AppearanceData.ForeColor;
		}
	}
}
