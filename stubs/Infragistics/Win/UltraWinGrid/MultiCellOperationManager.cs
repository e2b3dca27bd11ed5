// Stand-in for the vendor control library (not its code): copy, cut, paste, delete, undo and redo on the selected cells of a grid (text on the clipboard: tab between cells, a line for each row; a paste into a larger selection repeats the copied block to fill it).
using System;
using System.Collections.Generic;
using System.Linq;
using System.Text;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinGrid
{
	internal sealed class MultiCellOperationManager
	{
		private readonly UltraGrid grid;
		private readonly Stack<List<KeyValuePair<UltraGridCell, object[]>>> undo = new Stack<List<KeyValuePair<UltraGridCell, object[]>>>();
		private readonly Stack<List<KeyValuePair<UltraGridCell, object[]>>> redo = new Stack<List<KeyValuePair<UltraGridCell, object[]>>>();

		internal MultiCellOperationManager(UltraGrid grid)
		{
			this.grid = grid;
		}

		internal bool CanUndo { get { return this.undo.Count > 0; } }
		internal bool CanRedo { get { return this.redo.Count > 0; } }

		/// <summary>The selected cells (else the active cell) in row order, then by column position.</summary>
		private List<UltraGridCell> GetCells()
		{
			List<UltraGridCell> cells = this.grid.Selected.Cells.ToList();
			if (cells.Count == 0 && this.grid.ActiveCell != null)
				cells.Add(this.grid.ActiveCell);
			return cells.OrderBy(c => c.Row.Index).ThenBy(c => c.Column.Header.VisiblePosition).ThenBy(c => c.Column.Index).ToList();
		}

		internal bool Perform(UltraGridAction action)
		{
			switch (action)
			{
				case UltraGridAction.Copy:
					return this.Copy(this.GetCells());
				case UltraGridAction.Cut:
					List<UltraGridCell> cut = this.GetCells();
					return this.Copy(cut) && this.Clear(cut, MultiCellOperation.Cut);
				case UltraGridAction.DeleteCells:
					return this.Clear(this.GetCells(), MultiCellOperation.Delete);
				case UltraGridAction.Paste:
					return this.Paste();
				case UltraGridAction.Undo:
					return this.Swap(this.undo, this.redo);
				case UltraGridAction.Redo:
					return this.Swap(this.redo, this.undo);
			}
			return false;
		}

		/// <summary>The cells last copied or cut by a grid of this process: pasting and the grid's clipboard state read it
		/// rather than asking the X clipboard, whose query can block under Mono.</summary>
		internal static string CopiedText;

		private bool Copy(List<UltraGridCell> cells)
		{
			if (cells.Count == 0)
				return false;
			StringBuilder text = new StringBuilder();
			foreach (IGrouping<UltraGridRow, UltraGridCell> row in cells.GroupBy(c => c.Row))
				text.Append(string.Join("\t", row.Select(c => c.Text).ToArray())).Append("\r\n");
			Clipboard.SetText(text.ToString());
			CopiedText = text.ToString();
			return true;
		}

		private bool Clear(List<UltraGridCell> cells, MultiCellOperation operation)
		{
			List<KeyValuePair<UltraGridCell, object>> values = cells.Select(c => new KeyValuePair<UltraGridCell, object>(c, DBNull.Value)).ToList();
			return values.Count > 0 && this.Set(values, operation);
		}

		/// <summary>The clipboard's rows and cells from the first selected (else active) cell on, across the row's shown columns and down the following rows.</summary>
		private bool Paste()
		{
			List<UltraGridCell> cells = this.GetCells();
			string text = CopiedText;
			if (cells.Count == 0 || string.IsNullOrEmpty(text))
				return false;
			UltraGridCell start = cells[0];
			List<UltraGridColumn> columns = UltraGridCardArea.ShownColumns(start.Row.Band);
			int firstColumn = columns.IndexOf(start.Column);
			List<KeyValuePair<UltraGridCell, object>> values = new List<KeyValuePair<UltraGridCell, object>>();
			string[][] block = text.TrimEnd('\r', '\n').Split(new[] { "\r\n", "\n" }, StringSplitOptions.None).Select(l => l.Split('\t')).ToArray();
			List<UltraGridRow> selectedRows = cells.Select(c => c.Row).Distinct().ToList();
			List<UltraGridColumn> selectedColumns = columns.Where(c => cells.Any(s => s.Column == c)).ToList();
			if (cells.Count > 1 && (selectedRows.Count > block.Length || selectedColumns.Count > block[0].Length))
			{
				// A selection larger than the copied block is filled by repeating the block.
				foreach (UltraGridCell cell in cells)
				{
					string[] line = block[selectedRows.IndexOf(cell.Row) % block.Length];
					values.Add(new KeyValuePair<UltraGridCell, object>(cell, line[selectedColumns.IndexOf(cell.Column) % line.Length]));
				}
				return this.Set(values, MultiCellOperation.Paste);
			}
			UltraGridRow row = start.Row;
			foreach (string line in text.TrimEnd('\r', '\n').Split(new[] { "\r\n", "\n" }, StringSplitOptions.None))
			{
				if (row == null)
					break;
				string[] parts = line.Split('\t');
				for (int i = 0; i < parts.Length && firstColumn + i < columns.Count; i++)
					values.Add(new KeyValuePair<UltraGridCell, object>(row.Cells[columns[firstColumn + i]], parts[i]));
				row = row.GetSibling(SiblingRow.Next);
			}
			return this.Set(values, MultiCellOperation.Paste);
		}

		/// <summary>Sets the values as one undoable step; a value a cell refuses raises the grid's Error event and ends the step with the cells set so far.</summary>
		private bool Set(List<KeyValuePair<UltraGridCell, object>> values, MultiCellOperation operation)
		{
			List<KeyValuePair<UltraGridCell, object[]>> step = new List<KeyValuePair<UltraGridCell, object[]>>();
			bool ok = true;
			foreach (KeyValuePair<UltraGridCell, object> value in values)
			{
				object old = value.Key.Value;
				try
				{
					value.Key.Value = value.Value;
				}
				catch (Exception ex)
				{
					this.grid.OnMultiCellOperationError(ex, new MultiCellOperationErrorInfo(operation, value.Key));
					ok = false;
					break;
				}
				step.Add(new KeyValuePair<UltraGridCell, object[]>(value.Key, new[] { old, value.Key.Value }));
			}
			if (step.Count > 0)
			{
				this.undo.Push(step);
				this.redo.Clear();
			}
			return ok;
		}

		/// <summary>Undo (from the undo stack to the redo stack) or redo (the other way).</summary>
		private bool Swap(Stack<List<KeyValuePair<UltraGridCell, object[]>>> from, Stack<List<KeyValuePair<UltraGridCell, object[]>>> to)
		{
			if (from.Count == 0)
				return false;
			List<KeyValuePair<UltraGridCell, object[]>> step = from.Pop();
			bool undoing = from == this.undo;
			foreach (KeyValuePair<UltraGridCell, object[]> change in step)
				change.Key.Value = undoing ? change.Value[0] : change.Value[1];
			to.Push(step);
			return true;
		}
	}
}
