// Stand-in for the vendor control library (not its code): the grid's paging keys (the rest of the grid is in UltraGrid.cs).
// PageUp and PageDown move the active row by the rows a page shows; Ctrl+Home and Ctrl+End to the first and last row
// (Home and End too while no cell is active); Home and End to the active row's first and last shown cell.
using System;
using System.Collections.Generic;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinGrid
{
	public partial class UltraGrid
	{
		/// <summary>Handles a paging key (false for any other key).</summary>
		private bool OnPagingKey(Keys key, bool control)
		{
			bool page = key == Keys.PageUp || key == Keys.PageDown;
			if (!page && key != Keys.Home && key != Keys.End)
				return false;
			bool forward = key == Keys.PageDown || key == Keys.End;
			// Without an active row a move activates the first row, so the last needs a second move.
			if (!page && forward && this.ActiveRow == null)
				this.MoveActiveRow(1);
			if (page || control || this.activeCell == null)
				this.MoveActiveRow((forward ? 1 : -1) * (page ? Math.Max(1, (this.RowsAreaHeight - this.FixedTopHeight - this.FixedBottomHeight) / this.LineHeight - 1) : int.MaxValue / 2));
			if (!page && this.activeCell != null)
			{
				List<UltraGridColumn> columns = this.CellOrder(this.activeCell.Row.Band);
				if (columns.Count > 0)
				{
					this.ActiveCell = this.activeCell.Row.Cells[columns[forward ? columns.Count - 1 : 0]];
					this.ScrollColumnIntoView(this.activeCell.Column, false);
				}
			}
			return true;
		}
	}
}
