// Stand-in for the vendor control library (not its code): the colours and fonts of the grid's highlighted rows and cells (the rest of the grid is in UltraGrid.cs).
using System.Collections.Generic;
using System.Drawing;
using System.Linq;

namespace Infragistics.Win.UltraWinGrid
{
	public partial class UltraGrid
	{
		/// <summary>
		/// The back (or text) colour of a highlighted cell: the active cell's from the band's, else the layout's ActiveCellAppearance; a selected cell's from the band's, else the layout's SelectedCellAppearance; then, in a
		/// highlighted row, the active row's from the ActiveRowAppearance and a selected row's from the band's, else the layout's SelectedRowAppearance;
		/// else the system's highlight colour.
		/// </summary>
		private Color SelectionColor(UltraGridCell cell, bool rowHighlighted, bool back)
		{
			Color color = this.SelectionAppearances(cell, rowHighlighted).Select(a => back ? a.BackColor : a.ForeColor).FirstOrDefault(c => !c.IsEmpty);
			return !color.IsEmpty ? color : back ? SystemColors.Highlight : SystemColors.HighlightText;
		}

		/// <summary>The font of a highlighted cell's text: the font as the first of those appearances that sets font data (bold ...) changes it; null where none does.</summary>
		private Font SelectionFont(UltraGridCell cell, bool rowHighlighted, Font font)
		{
			return this.SelectionAppearances(cell, rowHighlighted).Select(a => AppearancePainting.CreateFont(font, a.FontData)).FirstOrDefault(f => f != null);
		}

		/// <summary>The appearances that highlight the cell, first to last (as SelectionColor takes them).</summary>
		private IEnumerable<Appearance> SelectionAppearances(UltraGridCell cell, bool rowHighlighted)
		{
			UltraGridRow row = cell.Row;
			UltraGridOverride own = row.Band.Override, layout = this.displayLayout.Override;
			bool cellSelected = this.selected.Cells.Contains(cell), rowSelected = rowHighlighted && this.selected.Rows.Contains(row);
			bool cellActive = cell == this.activeCell && layout.ActiveAppearancesEnabled != DefaultableBoolean.False;
			Appearance[] appearances =
			{
				cellActive ? own.ActiveCellAppearance : null,
				cellActive ? layout.ActiveCellAppearance : null,
				cellSelected ? own.SelectedCellAppearance : null,
				cellSelected ? layout.SelectedCellAppearance : null,
				rowHighlighted && row == this.ActiveRow && layout.ActiveAppearancesEnabled != DefaultableBoolean.False ? layout.ActiveRowAppearance : null,
				rowSelected ? own.SelectedRowAppearance : null,
				rowSelected ? layout.SelectedRowAppearance : null,
			};
			return appearances.Where(a => a != null);
		}
	}
}
