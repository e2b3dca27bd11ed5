// Stand-in for the vendor control library (not its code): the colours of the grid's highlighted rows and cells (the rest of the grid is in UltraGrid.cs).
using System.Drawing;
using System.Linq;

namespace Infragistics.Win.UltraWinGrid
{
	public partial class UltraGrid
	{
		/// <summary>
		/// The back (or text) colour of a highlighted cell: a selected cell's from the band's, else the layout's SelectedCellAppearance; then, in a
		/// highlighted row, the active row's from the ActiveRowAppearance and a selected row's from the band's, else the layout's SelectedRowAppearance;
		/// else the system's highlight colour.
		/// </summary>
		private Color SelectionColor(UltraGridCell cell, bool rowHighlighted, bool back)
		{
			UltraGridRow row = cell.Row;
			UltraGridOverride own = row.Band.Override, layout = this.displayLayout.Override;
			bool cellSelected = this.selected.Cells.Contains(cell), rowSelected = rowHighlighted && this.selected.Rows.Contains(row);
			Appearance[] appearances =
			{
				cellSelected ? own.SelectedCellAppearance : null,
				cellSelected ? layout.SelectedCellAppearance : null,
				rowHighlighted && row == this.ActiveRow && layout.ActiveAppearancesEnabled != DefaultableBoolean.False ? layout.ActiveRowAppearance : null,
				rowSelected ? own.SelectedRowAppearance : null,
				rowSelected ? layout.SelectedRowAppearance : null,
			};
			Color color = appearances.Where(a => a != null).Select(a => back ? a.BackColor : a.ForeColor).FirstOrDefault(c => !c.IsEmpty);
			return !color.IsEmpty ? color : back ? SystemColors.Highlight : SystemColors.HighlightText;
		}
	}
}
