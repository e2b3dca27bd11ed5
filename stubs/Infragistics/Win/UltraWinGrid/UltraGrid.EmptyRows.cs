// Stand-in for the vendor control library (not its code): empty rows (the rest of the grid is in UltraGrid.cs). Where the layout's
// EmptyRowSettings show them, the space below the rows fills with empty rows of the top band's cells, in the settings' appearances
// (alternate rows in the alternate appearance where it sets a colour), their row selectors placed as the Style says.
using System.Collections.Generic;
using System.Drawing;
using System.Linq;

namespace Infragistics.Win.UltraWinGrid
{
	public partial class UltraGrid
	{
		/// <summary>Draws the empty area's back colour and the empty rows from top down to the bottom of the rows area.</summary>
		private void DrawEmptyRows(Graphics graphics, int top)
		{
			EmptyRowSettings settings = this.displayLayout.EmptyRowSettings;
			UltraGridBand band = this.rows.Band;
			if (!settings.ShowEmptyRows || band == null || top >= this.RowsAreaHeight)
				return;
			top = System.Math.Max(0, top);
			if (!settings.EmptyAreaAppearance.BackColor.IsEmpty)
				using (Brush back = new SolidBrush(settings.EmptyAreaAppearance.BackColor))
					graphics.FillRectangle(back, 0, top, this.RowsAreaWidth, this.RowsAreaHeight - top);
			int selectorLeft = this.RowIndent(band), selectorWidth = this.RowSelectorWidth(band);
			for (int y = top, n = 0; y < this.RowsAreaHeight; y += this.LineHeight, n++)
			{
				List<Rectangle> cells = this.GetCellBounds(band, y).Select(c => new Rectangle(c.Value.X, y, c.Value.Width, this.LineHeight)).OrderBy(c => c.X).ToList();
				if (cells.Count == 0)
					return;
				EmptyRowStyle style = settings.Style;
				Rectangle? selector = style == EmptyRowStyle.AlignWithDataRows ? new Rectangle(selectorLeft, y, selectorWidth, this.LineHeight)
					: style == EmptyRowStyle.ExtendRowSelector ? new Rectangle(0, y, cells[0].X, this.LineHeight) : (Rectangle?)null;
				if (style == EmptyRowStyle.ExtendFirstCell)
					cells[0] = new Rectangle(0, y, cells[0].Right, this.LineHeight);
				else if (style == EmptyRowStyle.PrefixWithEmptyCell)
					cells.Insert(0, new Rectangle(0, y, cells[0].X, this.LineHeight));
				Appearance rowAppearance = n % 2 == 1 && !settings.RowAlternateAppearance.BackColor.IsEmpty ? settings.RowAlternateAppearance : settings.RowAppearance;
				using (Brush back = new SolidBrush(rowAppearance.BackColor.IsEmpty ? SystemColors.Window : rowAppearance.BackColor))
					graphics.FillRectangle(back, cells[0].X, y, cells[cells.Count - 1].Right - cells[0].X, this.LineHeight);
				foreach (Rectangle cell in cells)
				{
					if (!settings.CellAppearance.BackColor.IsEmpty)
						using (Brush back = new SolidBrush(settings.CellAppearance.BackColor))
							graphics.FillRectangle(back, cell);
					graphics.DrawRectangle(SystemPens.ControlLight, cell.X, cell.Y, cell.Width - 1, cell.Height - 1);
				}
				if (selector.HasValue && selector.Value.Width > 0)
				{
					Color back = settings.RowSelectorAppearance.BackColor;
					this.DrawHeaderFace(graphics, selector.Value, back.IsEmpty ? SystemColors.Control : back, !back.IsEmpty, this.RowSelectorStyleOf(band), false);
				}
			}
		}
	}
}
