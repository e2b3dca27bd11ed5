// Stand-in for the vendor control library (not its code): selecting rows and cells by the mouse (the rest of the grid is in UltraGrid.cs).
// A click on a row selector makes its row active and selects it; so does a click on a cell where the click selects rows, and a Ctrl or
// Shift click on a cell where the grid selects no cells by clicks. The band's (else the layout's) SelectTypeRow says how: None selects
// nothing, Single the one row, Default and Extended add or drop the row with Ctrl (with the row last clicked) and take the rows from the
// last one clicked with Shift.
// Cells are selected by clicks where the click selects cells, or where the layout allows multi-cell operations: Shift+click takes the
// block from the last cell clicked. A drag takes the block from the cell pressed wherever the click selects or edits cells.
using System;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinGrid
{
	public partial class UltraGrid
	{
		/// <summary>The row a Shift+click range of rows starts from: the row of the last click without Shift.</summary>
		private UltraGridRow rowRangeAnchor;

		/// <summary>The cell a left press selected cells from, while the button is held (null: none).</summary>
		private UltraGridCell cellDragAnchor;

		private void HookCellDragSelection()
		{
			this.MouseMove += (s, e) =>
			{
				UltraGridCell cell = e.Button == MouseButtons.Left && this.cellDragAnchor != null ? this.GetCellFromPoint(e.Location) : null;
				if (cell == null || cell.Band != this.cellDragAnchor.Band || (cell == this.cellDragAnchor && this.selected.Cells.Count <= 1) || (this.selected.Cells.Count > 0 && this.selected.Cells[this.selected.Cells.Count - 1] == cell)
					|| this.OnBeforeSelectChange(new BeforeSelectChangeEventArgs(typeof(UltraGridCell))))
					return;
				this.EndCellEdit(true);
				this.ActiveCell = cell;
				this.SelectCellRange(this.cellDragAnchor, cell);
				this.Invalidate();
			};
			this.MouseUp += (s, e) => this.cellDragAnchor = null;
		}

		/// <summary>Whether clicks on the column's cells select cells: its click action is CellSelect, or a click edits and the layout allows multi-cell operations (as the band's SelectTypeCell allows).</summary>
		private bool SelectsCellsByClick(UltraGridColumn column)
		{
			CellClickAction action = this.GetCellClickAction(column);
			return this.SelectsCellsByDrag(column) && (action == CellClickAction.CellSelect || this.displayLayout.Override.AllowMultiCellOperations != AllowMultiCellOperation.None);
		}

		/// <summary>Whether a drag from the column's cells selects cells: a click on them selects or edits the cell (not its row) and the band's SelectTypeCell allows several cells.</summary>
		private bool SelectsCellsByDrag(UltraGridColumn column)
		{
			SelectType type = this.GetSelectTypeCell(column.Band);
			return type != SelectType.None && type != SelectType.Single && this.GetCellClickAction(column) != CellClickAction.RowSelect;
		}

		/// <summary>A left press on a row selector makes its row active and selects it; false elsewhere.</summary>
		private bool OnRowSelectorMouseDown(Point point)
		{
			UltraGridRow row = this.RowSelectorAt(point);
			if (row == null)
				return false;
			this.EndCellEdit(true);
			this.ActiveRow = row;
			this.SelectRowByClick(row, Control.ModifierKeys);
			this.Invalidate();
			return true;
		}

		/// <summary>A click on the cell selects its row where the click selects rows, or with Ctrl or Shift where it selects no cells; a plain click elsewhere drops the selected rows. True where the click went to the row selection.</summary>
		private bool SelectRowOnCellClick(UltraGridCell cell)
		{
			bool keys = (Control.ModifierKeys & (Keys.Control | Keys.Shift)) != 0;
			if (this.GetCellClickAction(cell.Column) != CellClickAction.RowSelect && !(keys && !this.SelectsCellsByClick(cell.Column)))
			{
				this.rowRangeAnchor = cell.Row;
				if (this.selected.Rows.Count > 0 && !this.OnBeforeSelectChange(new BeforeSelectChangeEventArgs(typeof(UltraGridRow))))
				{
					this.selected.Rows.Reset();
					this.OnAfterSelectChange(new AfterSelectChangeEventArgs(typeof(UltraGridRow)));
				}
				return false;
			}
			this.SelectRowByClick(cell.Row, Control.ModifierKeys);
			return keys;
		}

		/// <summary>Where the layout's click selects rows, or with Shift while rows are selected (as by a row selector click), the row a key or a card click makes active is selected as a click on it with those modifier keys selects it.</summary>
		private void SelectRowOnClick(UltraGridRow row, Keys keys)
		{
			if (this.displayLayout.Override.CellClickAction == CellClickAction.RowSelect || ((keys & Keys.Shift) != 0 && this.selected.Rows.Count > 0))
				this.SelectRowByClick(row, keys);
		}

		/// <summary>Selects the clicked row as the band's SelectTypeRow allows, by the Ctrl and Shift keys (raising BeforeSelectChange, whose cancel keeps the selection, then AfterSelectChange).</summary>
		private void SelectRowByClick(UltraGridRow row, Keys keys)
		{
			SelectType type = row.Band.Override.SelectTypeRow != SelectType.Default ? row.Band.Override.SelectTypeRow : this.displayLayout.Override.SelectTypeRow;
			keys = type == SelectType.Single ? Keys.None : keys;
			bool control = (keys & Keys.Control) != 0, shift = (keys & Keys.Shift) != 0 && this.rowRangeAnchor != null && this.rowRangeAnchor.Band == row.Band;
			if (type == SelectType.None || row.ListObject == null || (!control && !shift && this.selected.Rows.Count == 1 && this.selected.Rows[0] == row)
				|| this.OnBeforeSelectChange(new BeforeSelectChangeEventArgs(typeof(UltraGridRow))))
				return;
			this.selected.Cells.Reset();
			if (control && !shift && this.selected.Rows.Contains(row))
			{
				this.selected.Rows.Remove(row);
				return;
			}
			if (!control)
				this.selected.Rows.Reset();
			// Ctrl with nothing selected yet keeps the row last clicked with the new one.
			else if (!shift && this.selected.Rows.Count == 0 && this.rowRangeAnchor != null && this.rowRangeAnchor != row && this.rowRangeAnchor.Band == row.Band && this.rowRangeAnchor.Index >= 0)
				this.selected.Rows.Add(this.rowRangeAnchor);
			if (!shift)
			{
				this.rowRangeAnchor = row;
				this.selected.Rows.Add(row);
				return;
			}
			// Shift: the rows of the band from the anchor to the row, in their shown order.
			var rows = this.ShownLineRows(this.GetLines()).Where(r => r.Band == row.Band && r.ListObject != null).Distinct().ToList();
			int from = rows.IndexOf(this.rowRangeAnchor), to = rows.IndexOf(row);
			for (int i = Math.Min(from, to); from >= 0 && i <= Math.Max(from, to); i++)
				if (!this.selected.Rows.Contains(rows[i]))
					this.selected.Rows.Add(rows[i]);
		}
	}
}
