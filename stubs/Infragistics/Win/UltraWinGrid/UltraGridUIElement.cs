// Stand-in for the vendor control library (not its code): the element covering a whole grid (top of its element tree).
namespace Infragistics.Win.UltraWinGrid
{
	public class UltraGridUIElement : ControlUIElementBase
	{
		public UltraGridUIElement(UltraGridBase grid)
			: base(grid, grid, false)
		{
		}

		/// <summary>A header element for each column caption the grid shows.</summary>
		protected override void PositionChildElements()
		{
			UltraGrid grid = this.Control as UltraGrid;
			this.ChildElements.Clear();
			if (grid == null)
				return;
			foreach (System.Collections.Generic.KeyValuePair<HeaderBase, System.Drawing.Rectangle> header in grid.GetHeaderBounds())
			{
				HeaderUIElement element = new HeaderUIElement(this, header.Key);
				element.Rect = header.Value;
				// The caption's text element is made for a creation filter to work on (without one the header has no children).
				if (grid.CreationFilter != null && !grid.CreationFilter.BeforeCreateChildElements(element))
				{
					TextUIElement text = new TextUIElement(element, header.Key.Caption);
					text.Rect = System.Drawing.Rectangle.Inflate(header.Value, -3, 0);
					element.ChildElements.Add(text);
				}
				if (grid.CreationFilter != null)
					grid.CreationFilter.AfterCreateChildElements(element);
				this.ChildElements.Add(element);
			}
			// A row element for each row in view, holding an element for each of its shown cells.
			foreach (System.Collections.Generic.KeyValuePair<UltraGridRow, System.Collections.Generic.List<System.Collections.Generic.KeyValuePair<UltraGridColumn, System.Drawing.Rectangle>>> row in grid.GetShownRowBounds())
			{
				int left = row.Key.Band.Depth * UltraGrid.BandIndent;
				RowUIElement rowElement = new RowUIElement(this, row.Key);
				rowElement.Rect = new System.Drawing.Rectangle(left, row.Value.Count > 0 ? row.Value[0].Value.Y : 0, System.Math.Max(0, grid.ClientSize.Width - left), row.Value.Count > 0 ? row.Value[0].Value.Height : grid.LineHeight);
				foreach (System.Collections.Generic.KeyValuePair<UltraGridColumn, System.Drawing.Rectangle> cell in row.Value)
				{
					if (row.Key.Cells[cell.Key].Hidden)
						continue;
					CellUIElement cellElement = new CellUIElement(rowElement, row.Key.Cells[cell.Key]);
					cellElement.Rect = cell.Value;
					rowElement.ChildElements.Add(cellElement);
				}
				this.ChildElements.Add(rowElement);
			}
			// Row selectors, their headers and preview lines.
			grid.AddRowPartElements(this);
			grid.AddRowSelectorHeaderElements(this);
			// A group-by row element for each group-by row in view.
			grid.AddGroupByRowElements(this);
		}
	}
}
