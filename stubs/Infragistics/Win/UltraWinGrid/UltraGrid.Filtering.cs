// Stand-in for the vendor control library (not its code): the grid's filter row cells, filter modes and filter menus (the rest of the
// grid's filtering is in UltraGrid.cs). A filter cell shows an operator button (left of its operand, or on a line above the filter row;
// none where FilterOperatorLocation hides it) that drops down the operators FilterOperatorDropDownItems allows, its operand (typed, or
// picked from a list per FilterOperandStyle) and clear buttons (FilterClearButtonLocation: in each filtered cell and/or at the row's right
// end); the operand is applied on the FilterEvaluationTrigger. Where a band filters sibling rows only (RowFilterMode), each parent's child
// rows have their own filters. Rows and cells a filter passes or leaves out are drawn in the FilteredIn/FilteredOut appearances the
// RowFilterAction asks for. A filter UI provider's header menu offers its tools and the column's values to check.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinGrid
{
	public partial class UltraGrid
	{
		/// <summary>The operator drop-down last shown.</summary>
		private ContextMenuStrip filterOperatorDropDown;

		/// <summary>Whether Enter ended the filter cell's edit.</summary>
		private bool filterEnterKey;

		private RowFilterMode GetRowFilterMode(UltraGridBand band)
		{
			RowFilterMode mode = this.BandOverride(band).RowFilterMode != RowFilterMode.Default ? this.BandOverride(band).RowFilterMode : this.displayLayout.Override.RowFilterMode;
			return mode == RowFilterMode.Default ? RowFilterMode.AllRowsInBand : mode;
		}

		/// <summary>The filters that apply to the rows: their own where their band filters sibling rows only (child rows), else the band's.</summary>
		internal ColumnFiltersCollection ColumnFiltersOf(RowsCollection rows)
		{
			return rows.ParentRow != null && this.GetRowFilterMode(rows.Band) == RowFilterMode.SiblingRowsOnly ? rows.SiblingColumnFilters : rows.Band.ColumnFilters;
		}

		private FilterOperatorLocation GetFilterOperatorLocation(UltraGridColumn column)
		{
			FilterOperatorLocation location = column.FilterOperatorLocation;
			if (location == FilterOperatorLocation.Default)
				location = this.BandOverride(column.Band).FilterOperatorLocation;
			if (location == FilterOperatorLocation.Default)
				location = this.displayLayout.Override.FilterOperatorLocation;
			return location;
		}

		private FilterEvaluationTrigger GetFilterEvaluationTrigger(UltraGridColumn column)
		{
			FilterEvaluationTrigger trigger = column.FilterEvaluationTrigger;
			if (trigger == FilterEvaluationTrigger.Default)
				trigger = this.BandOverride(column.Band).FilterEvaluationTrigger;
			if (trigger == FilterEvaluationTrigger.Default)
				trigger = this.displayLayout.Override.FilterEvaluationTrigger;
			return trigger == FilterEvaluationTrigger.Default ? FilterEvaluationTrigger.OnCellValueChange : trigger;
		}

		private FilterOperandStyle GetFilterOperandStyle(UltraGridColumn column)
		{
			FilterOperandStyle style = column.FilterOperandStyle;
			if (style == FilterOperandStyle.Default)
				style = this.BandOverride(column.Band).FilterOperandStyle;
			if (style == FilterOperandStyle.Default)
				style = this.displayLayout.Override.FilterOperandStyle;
			return style == FilterOperandStyle.Default ? FilterOperandStyle.Edit : style;
		}

		/// <summary>Where a filter cell's operand is picked from a list (DropDownList, Combo, DisallowCustom): "(All)" and the column's distinct
		/// texts in the filter row's rows (the band's where they are not filtered apart); null where it is typed.</summary>
		private System.Collections.IList GetFilterOperandItems(UltraGridCell cell)
		{
			FilterOperandStyle style = this.GetFilterOperandStyle(cell.Column);
			if (style == FilterOperandStyle.Edit || style == FilterOperandStyle.None)
				return null;
			RowsCollection rows = cell.Row.ParentCollection;
			IEnumerable<UltraGridRow> source = this.ColumnFiltersOf(rows) != rows.Band.ColumnFilters ? rows.Cast<UltraGridRow>() : this.RowsOfBand(this.rows, rows.Band);
			List<ValueListItem> items = new List<ValueListItem> { new ValueListItem(string.Empty, "(All)") };
			foreach (string text in source.Select(r => r.Cells[cell.Column].Text).Where(t => !string.IsNullOrEmpty(t)).Distinct().OrderBy(t => t, StringComparer.CurrentCultureIgnoreCase).Take(1000))
				items.Add(new ValueListItem(text, text));
			return items;
		}

		/// <summary>The operators a filter cell's drop-down offers: the column's, else the band's, else the layout's (all where none is set).</summary>
		internal List<FilterComparisionOperator> GetFilterOperators(UltraGridColumn column)
		{
			FilterOperatorDropDownItems items = column.FilterOperatorDropDownItems;
			if (items == FilterOperatorDropDownItems.None)
				items = this.BandOverride(column.Band).FilterOperatorDropDownItems;
			if (items == FilterOperatorDropDownItems.None)
				items = this.displayLayout.Override.FilterOperatorDropDownItems;
			if (items == FilterOperatorDropDownItems.None)
				items = FilterOperatorDropDownItems.All;
			List<FilterComparisionOperator> operators = new List<FilterComparisionOperator>();
			foreach (FilterOperatorDropDownItems item in Enum.GetValues(typeof(FilterOperatorDropDownItems)))
				if (item != FilterOperatorDropDownItems.None && item != FilterOperatorDropDownItems.All && (items & item) == item)
					operators.Add((FilterComparisionOperator)Enum.Parse(typeof(FilterComparisionOperator), item.ToString()));
			return operators;
		}

		private FilterClearButtonLocation GetFilterClearButtonLocation(UltraGridBand band)
		{
			FilterClearButtonLocation location = this.BandOverride(band).FilterClearButtonLocation != FilterClearButtonLocation.Default ? this.BandOverride(band).FilterClearButtonLocation : this.displayLayout.Override.FilterClearButtonLocation;
			return location == FilterClearButtonLocation.Default ? FilterClearButtonLocation.RowAndCell : location;
		}

		/// <summary>The operator a filter cell applies: the one picked from its drop-down, else its condition's, else the default.</summary>
		private FilterComparisionOperator GetFilterCellOperator(UltraGridRow filterRow, UltraGridColumn column)
		{
			ColumnFilter filter = this.ColumnFiltersOf(filterRow.ParentCollection)[column];
			if (filter.FilterRowOperator.HasValue && this.GetFilterOperatorLocation(column) != FilterOperatorLocation.Hidden)
				return filter.FilterRowOperator.Value;
			return filter.FilterConditions.Count > 0 && filter.PendingOperandText == null ? filter.FilterConditions[0].ComparisionOperator : this.GetFilterRowOperator(column);
		}

		/// <summary>The text a filter cell shows: what was typed and not applied yet, else its condition's operand.</summary>
		private string GetFilterOperandText(UltraGridRow filterRow, UltraGridColumn column)
		{
			ColumnFilter filter = this.ColumnFiltersOf(filterRow.ParentCollection)[column];
			if (filter.PendingOperandText != null)
				return filter.PendingOperandText;
			object operand = filter.FilterConditions.Count == 0 ? null : filter.FilterConditions[0].CompareValue;
			return operand == null ? string.Empty : operand.ToString();
		}

		private static string OperatorSymbol(FilterComparisionOperator op)
		{
			switch (op)
			{
				case FilterComparisionOperator.Equals: return "=";
				case FilterComparisionOperator.NotEquals: return "\u2260";
				case FilterComparisionOperator.LessThan: return "<";
				case FilterComparisionOperator.LessThanOrEqualTo: return "\u2264";
				case FilterComparisionOperator.GreaterThan: return ">";
				case FilterComparisionOperator.GreaterThanOrEqualTo: return "\u2265";
				case FilterComparisionOperator.Like: return "\u2248";
				case FilterComparisionOperator.NotLike: return "!\u2248";
				case FilterComparisionOperator.Match: return "~";
				case FilterComparisionOperator.DoesNotMatch: return "!~";
				case FilterComparisionOperator.StartsWith: return "a\u2026";
				case FilterComparisionOperator.DoesNotStartWith: return "!a\u2026";
				case FilterComparisionOperator.EndsWith: return "\u2026a";
				case FilterComparisionOperator.DoesNotEndWith: return "!\u2026a";
				case FilterComparisionOperator.Contains: return "*a*";
				case FilterComparisionOperator.DoesNotContain: return "!*a*";
			}
			return "?";
		}

		/// <summary>"Starts with" for StartsWith, "Does not contain" for DoesNotContain, ...</summary>
		internal static string OperatorName(FilterComparisionOperator op)
		{
			switch (op)
			{
				case FilterComparisionOperator.NotEquals: return "Does not equal";
				case FilterComparisionOperator.Match: return "Matches regular expression";
				case FilterComparisionOperator.DoesNotMatch: return "Does not match regular expression";
			}
			string name = System.Text.RegularExpressions.Regex.Replace(op.ToString(), "(?<=[a-z])([A-Z])", " $1").ToLowerInvariant();
			return char.ToUpperInvariant(name[0]) + name.Substring(1);
		}

		/// <summary>The line above a filter row that shows the operators of its columns whose operator is above the operand.</summary>
		private sealed class FilterOperatorLine : RowsLine
		{
			internal FilterOperatorLine(RowsCollection rows)
				: base(rows)
			{
			}
		}

		/// <summary>A line of the grid that stands for a rows collection: equal to a line of its own kind for the same rows.</summary>
		private abstract class RowsLine
		{
			protected RowsLine(RowsCollection rows)
			{
				this.Rows = rows;
			}

			internal RowsCollection Rows { get; private set; }

			public override bool Equals(object obj)
			{
				RowsLine other = obj as RowsLine;
				return other != null && other.GetType() == this.GetType() && other.Rows == this.Rows;
			}

			public override int GetHashCode()
			{
				return this.Rows.GetHashCode();
			}
		}

		/// <summary>Where a shown column of the band has its operator above the operand, the filter row gets the operator line above it.</summary>
		private void AddFilterOperatorLine(RowsCollection rows, List<object> lines)
		{
			if (rows.Band.Columns.Cast<UltraGridColumn>().Any(c => !c.Hidden && this.AllowsFiltering(c) && this.GetFilterOperatorLocation(c) == FilterOperatorLocation.AboveOperand))
				lines.Add(new FilterOperatorLine(rows));
		}

		/// <summary>Draws an operator line: over each column whose operator is above its operand, a button with the operator's symbol and name.</summary>
		private bool DrawFilterOperatorLine(Graphics graphics, List<object> lines, int index, TextFormatFlags flags)
		{
			FilterOperatorLine line = lines[index] as FilterOperatorLine;
			if (line == null)
				return false;
			int y = this.LineTop(index);
			Appearance appearance = this.displayLayout.Override.FilterOperatorAppearance;
			using (Brush back = new SolidBrush(AppearanceBack(this.displayLayout.Override.FilterRowAppearance, SystemColors.Info)))
				graphics.FillRectangle(back, this.RowIndent(line.Rows.Band), y, this.ClientSize.Width, this.LineHeight);
			foreach (KeyValuePair<UltraGridColumn, Rectangle> bounds in this.GetCellBounds(line.Rows.Band, y))
			{
				if (!this.AllowsFiltering(bounds.Key) || this.GetFilterOperatorLocation(bounds.Key) != FilterOperatorLocation.AboveOperand)
					continue;
				Rectangle button = Rectangle.Inflate(bounds.Value, -1, -1);
				using (Brush back = new SolidBrush(AppearanceBack(appearance, SystemColors.Control)))
					graphics.FillRectangle(back, button);
				ControlPaint.DrawBorder3D(graphics, button, Border3DStyle.RaisedInner);
				FilterComparisionOperator op = this.GetFilterCellOperator(line.Rows.FilterRow, bounds.Key);
				TextRenderer.DrawText(graphics, OperatorSymbol(op) + " " + OperatorName(op), this.Font, Rectangle.Inflate(button, -2, 0), AppearanceFore(appearance, SystemColors.ControlText), flags);
			}
			return true;
		}

		/// <summary>A press on an operator line's button drops down that column's operators; true when it hit one.</summary>
		private bool OnFilterOperatorLineMouseDown(Point point)
		{
			int y;
			FilterOperatorLine line = this.GetLineAt(point, out y) as FilterOperatorLine;
			if (line == null)
				return false;
			foreach (KeyValuePair<UltraGridColumn, Rectangle> bounds in this.GetCellBounds(line.Rows.Band, y))
				if (bounds.Value.Contains(point) && this.AllowsFiltering(bounds.Key) && this.GetFilterOperatorLocation(bounds.Key) == FilterOperatorLocation.AboveOperand)
					this.ShowFilterOperatorDropDown(line.Rows.FilterRow.Cells[bounds.Key], bounds.Value);
			return true;
		}

		/// <summary>The operator button at the left of a filter cell (null where the operator is hidden or above the operand).</summary>
		private Rectangle? FilterOperatorRect(UltraGridColumn column, Rectangle cell)
		{
			FilterOperatorLocation location = this.GetFilterOperatorLocation(column);
			if (location == FilterOperatorLocation.Hidden || location == FilterOperatorLocation.AboveOperand)
				return null;
			int width = Math.Min(cell.Width / 2, Math.Max(this.LineHeight, TextRenderer.MeasureText("!*a*", this.Font).Width + 4));
			return new Rectangle(cell.X + 1, cell.Y + 1, width, cell.Height - 2);
		}

		/// <summary>The filter row's clear button, at the right end of its last cell (where the clear button location has a row button).</summary>
		private Rectangle? FilterRowClearRect(UltraGridRow filterRow, UltraGridColumn column, Rectangle cell)
		{
			FilterClearButtonLocation location = this.GetFilterClearButtonLocation(column.Band);
			if (location != FilterClearButtonLocation.Row && location != FilterClearButtonLocation.RowAndCell)
				return null;
			List<KeyValuePair<UltraGridColumn, Rectangle>> bounds = this.GetCellBounds(column.Band, cell.Y);
			if (bounds.Count == 0 || bounds[bounds.Count - 1].Key != column)
				return null;
			return new Rectangle(cell.Right - this.LineHeight + 1, cell.Y + 1, this.LineHeight - 2, cell.Height - 2);
		}

		/// <summary>A filtered cell's clear button, at its right end (left of the row's).</summary>
		private Rectangle? FilterCellClearRect(UltraGridRow filterRow, UltraGridColumn column, Rectangle cell)
		{
			FilterClearButtonLocation location = this.GetFilterClearButtonLocation(column.Band);
			ColumnFilter filter = this.ColumnFiltersOf(filterRow.ParentCollection)[column];
			if ((location != FilterClearButtonLocation.Cell && location != FilterClearButtonLocation.RowAndCell) || column.FilterClearButtonVisible == DefaultableBoolean.False
				|| (filter.FilterConditions.Count == 0 && string.IsNullOrEmpty(filter.PendingOperandText)))
				return null;
			int right = this.FilterRowClearRect(filterRow, column, cell).HasValue ? cell.Right - this.LineHeight : cell.Right;
			return new Rectangle(right - this.LineHeight + 1, cell.Y + 1, this.LineHeight - 2, cell.Height - 2);
		}

		/// <summary>The part of a filter cell that shows and edits its operand: between its operator and clear buttons.</summary>
		private Rectangle FilterOperandRect(UltraGridRow filterRow, UltraGridColumn column, Rectangle cell)
		{
			Rectangle? op = this.FilterOperatorRect(column, cell);
			Rectangle? rowClear = this.FilterRowClearRect(filterRow, column, cell);
			Rectangle? cellClear = this.FilterCellClearRect(filterRow, column, cell);
			int left = op.HasValue ? op.Value.Right + 1 : cell.X;
			int right = cellClear.HasValue ? cellClear.Value.Left - 1 : rowClear.HasValue ? rowClear.Value.Left - 1 : cell.Right;
			return new Rectangle(left, cell.Y, Math.Max(0, right - left), cell.Height);
		}

		private static Color AppearanceBack(Appearance appearance, Color fallback)
		{
			return appearance != null && !appearance.BackColor.IsEmpty ? appearance.BackColor : fallback;
		}

		private static Color AppearanceFore(Appearance appearance, Color fallback)
		{
			return appearance != null && !appearance.ForeColor.IsEmpty ? appearance.ForeColor : fallback;
		}

		/// <summary>An empty filter row (nothing filtered or typed, no cell in edit) shows the prompt across it; true when drawn.</summary>
		private bool DrawFilterRowPrompt(Graphics graphics, UltraGridRow filterRow, int y, TextFormatFlags flags)
		{
			string prompt = this.displayLayout.Override.FilterRowPrompt;
			ColumnFiltersCollection filters = this.ColumnFiltersOf(filterRow.ParentCollection);
			if (string.IsNullOrEmpty(prompt) || this.editControl != null || (this.activeCell != null && this.activeCell.Row == filterRow)
				|| filterRow.Band.Columns.Cast<UltraGridColumn>().Any(c => filters[c].FilterConditions.Count > 0 || !string.IsNullOrEmpty(filters[c].PendingOperandText)))
				return false;
			Appearance appearance = this.displayLayout.Override.FilterRowPromptAppearance;
			Rectangle bounds = new Rectangle(this.RowIndent(filterRow.Band), y, this.ClientSize.Width - this.RowIndent(filterRow.Band), this.LineHeight);
			if (appearance != null && !appearance.BackColor.IsEmpty)
				using (Brush back = new SolidBrush(appearance.BackColor))
					graphics.FillRectangle(back, bounds);
			bounds.Inflate(-3, 0);
			TextRenderer.DrawText(graphics, prompt, this.Font, bounds, AppearanceFore(appearance, SystemColors.GrayText), flags);
			return true;
		}

		/// <summary>Draws a filter cell: its back (filter cell appearance, the active one on the active cell), operator button, operand and clear buttons.</summary>
		private void DrawFilterCell(Graphics graphics, UltraGridRow filterRow, UltraGridColumn column, Rectangle cell, TextFormatFlags flags)
		{
			UltraGridOverride layout = this.displayLayout.Override;
			bool active = this.activeCell != null && this.activeCell.Row == filterRow && this.activeCell.Column == column;
			bool rowActive = this.activeCell != null && this.activeCell.Row == filterRow;
			Color back = AppearanceBack(active ? layout.FilterCellAppearanceActive : null, AppearanceBack(layout.FilterCellAppearance, rowActive ? AppearanceBack(layout.FilterRowAppearanceActive, Color.Empty) : Color.Empty));
			if (!back.IsEmpty)
				using (Brush brush = new SolidBrush(back))
					graphics.FillRectangle(brush, cell);
			graphics.DrawRectangle(SystemPens.ControlLight, cell.X, cell.Y, cell.Width - 1, cell.Height - 1);
			if (active)
				ControlPaint.DrawFocusRectangle(graphics, Rectangle.Inflate(cell, -1, -1));
			Rectangle? op = this.FilterOperatorRect(column, cell);
			if (op.HasValue)
			{
				Color opBack = AppearanceBack(layout.FilterOperatorAppearance, SystemColors.Control);
				using (Brush brush = new SolidBrush(opBack))
					graphics.FillRectangle(brush, op.Value);
				ControlPaint.DrawBorder3D(graphics, op.Value, Border3DStyle.RaisedInner);
				TextRenderer.DrawText(graphics, OperatorSymbol(this.GetFilterCellOperator(filterRow, column)), this.Font, op.Value, AppearanceFore(layout.FilterOperatorAppearance, SystemColors.ControlText), flags | TextFormatFlags.HorizontalCenter);
			}
			foreach (Rectangle? clear in new[] { this.FilterCellClearRect(filterRow, column, cell), this.FilterRowClearRect(filterRow, column, cell) })
			{
				if (!clear.HasValue)
					continue;
				using (Brush brush = new SolidBrush(AppearanceBack(layout.FilterClearButtonAppearance, SystemColors.Control)))
					graphics.FillRectangle(brush, clear.Value);
				ControlPaint.DrawBorder3D(graphics, clear.Value, Border3DStyle.RaisedInner);
				TextRenderer.DrawText(graphics, "\u00D7", this.Font, clear.Value, AppearanceFore(layout.FilterClearButtonAppearance, SystemColors.ControlText), flags | TextFormatFlags.HorizontalCenter);
			}
			Rectangle text = Rectangle.Inflate(this.FilterOperandRect(filterRow, column, cell), -2, 0);
			TextRenderer.DrawText(graphics, this.GetFilterOperandText(filterRow, column), this.Font, text, this.ForeColor, flags);
		}

		/// <summary>A press on a filter cell's operator button drops down its operators; on a clear button clears the cell's (or the row's) filters. True when it hit one.</summary>
		private bool OnFilterCellMouseDown(UltraGridCell cell, Point point)
		{
			Rectangle? bounds = this.GetCellRect(cell);
			if (!bounds.HasValue || !this.AllowsFiltering(cell.Column))
				return false;
			Rectangle? op = this.FilterOperatorRect(cell.Column, bounds.Value);
			Rectangle? rowClear = this.FilterRowClearRect(cell.Row, cell.Column, bounds.Value);
			Rectangle? cellClear = this.FilterCellClearRect(cell.Row, cell.Column, bounds.Value);
			if (op.HasValue && op.Value.Contains(point))
				this.ShowFilterOperatorDropDown(cell, op.Value);
			else if (cellClear.HasValue && cellClear.Value.Contains(point))
				this.ClearFilterCell(cell.Row, cell.Column);
			else if (rowClear.HasValue && rowClear.Value.Contains(point))
				foreach (UltraGridColumn column in cell.Band.Columns)
					this.ClearFilterCell(cell.Row, column);
			else
				return false;
			return true;
		}

		private void ClearFilterCell(UltraGridRow filterRow, UltraGridColumn column)
		{
			ColumnFilter filter = this.ColumnFiltersOf(filterRow.ParentCollection)[column];
			if (filter.FilterConditions.Count == 0 && filter.PendingOperandText == null)
				return;
			filter.PendingOperandText = null;
			this.ApplyColumnFilter(column, this.GetFilterCellOperator(filterRow, column), null, filterRow.ParentCollection);
		}

		/// <summary>The operator drop-down: the allowed operators, the current one checked; picking one makes it the cell's operator and filters again with it.</summary>
		private void ShowFilterOperatorDropDown(UltraGridCell cell, Rectangle button)
		{
			this.EndCellEdit(true);
			UltraGridRow filterRow = cell.Row;
			UltraGridColumn column = cell.Column;
			FilterComparisionOperator current = this.GetFilterCellOperator(filterRow, column);
			ContextMenuStrip menu = this.filterOperatorDropDown = new ContextMenuStrip();
			foreach (FilterComparisionOperator op in this.GetFilterOperators(column))
			{
				FilterComparisionOperator picked = op;
				ToolStripMenuItem item = new ToolStripMenuItem(OperatorSymbol(op) + "   " + OperatorName(op), null, (s, e) => this.SetFilterCellOperator(filterRow, column, picked));
				item.Checked = op == current;
				menu.Items.Add(item);
			}
			menu.Closed += (s, e) => this.BeginInvoke(new MethodInvoker(menu.Dispose));
			menu.Show(this, new Point(button.Left, button.Bottom));
		}

		internal void SetFilterCellOperator(UltraGridRow filterRow, UltraGridColumn column, FilterComparisionOperator op)
		{
			ColumnFilter filter = this.ColumnFiltersOf(filterRow.ParentCollection)[column];
			filter.FilterRowOperator = op;
			string text = this.GetFilterOperandText(filterRow, column);
			if (text.Length > 0 || filter.FilterConditions.Count > 0)
				this.ApplyColumnFilter(column, op, text.Length == 0 ? null : text, filterRow.ParentCollection);
			this.Invalidate();
		}

		private void OnFilterEditKeyDown(object sender, KeyEventArgs e)
		{
			this.filterEnterKey = e.KeyCode == Keys.Enter;
		}

		/// <summary>A change typed in a filter cell is kept as its pending text; where the trigger is each change, it filters at once.</summary>
		private void OnFilterCellTextChanged(UltraGridCell cell, string text)
		{
			ColumnFilter filter = this.ColumnFiltersOf(cell.Row.ParentCollection)[cell.Column];
			if (this.GetFilterEvaluationTrigger(cell.Column) == FilterEvaluationTrigger.OnCellValueChange)
				this.ApplyColumnFilter(cell.Column, this.GetFilterCellOperator(cell.Row, cell.Column), text.Length == 0 ? null : text, cell.Row.ParentCollection);
			else
				filter.PendingOperandText = text;
		}

		/// <summary>The end of a filter cell's edit filters by its text where the trigger is the Enter key (pressed) or leaving the cell; leaving the row applies the others (ApplyPendingFilters).</summary>
		private void CommitFilterCell(UltraGridCell cell, string text)
		{
			bool enter = this.filterEnterKey;
			this.filterEnterKey = false;
			ColumnFilter filter = this.ColumnFiltersOf(cell.Row.ParentCollection)[cell.Column];
			FilterEvaluationTrigger trigger = this.GetFilterEvaluationTrigger(cell.Column);
			bool apply = trigger == FilterEvaluationTrigger.OnCellValueChange || trigger == FilterEvaluationTrigger.OnLeaveCell || trigger == FilterEvaluationTrigger.OnEnterKeyOrLeaveCell
				|| (enter && (trigger == FilterEvaluationTrigger.OnEnterKey || trigger == FilterEvaluationTrigger.OnEnterKeyOrLeaveRow));
			if (apply)
				this.ApplyColumnFilter(cell.Column, this.GetFilterCellOperator(cell.Row, cell.Column), string.IsNullOrEmpty(text) ? null : text, cell.Row.ParentCollection);
			else if (text != this.GetFilterOperandText(cell.Row, cell.Column) || filter.PendingOperandText != null)
				filter.PendingOperandText = text ?? string.Empty;
		}

		/// <summary>Leaving a filter row applies the texts typed in it whose trigger is leaving the row.</summary>
		private void ApplyPendingFilters(UltraGridRow filterRow)
		{
			ColumnFiltersCollection filters = this.ColumnFiltersOf(filterRow.ParentCollection);
			foreach (UltraGridColumn column in filterRow.Band.Columns)
			{
				ColumnFilter filter = filters[column];
				FilterEvaluationTrigger trigger = this.GetFilterEvaluationTrigger(column);
				if (filter.PendingOperandText != null && (trigger == FilterEvaluationTrigger.OnLeaveRow || trigger == FilterEvaluationTrigger.OnEnterKeyOrLeaveRow))
					this.ApplyColumnFilter(column, this.GetFilterCellOperator(filterRow, column), filter.PendingOperandText.Length == 0 ? null : filter.PendingOperandText, filterRow.ParentCollection);
			}
		}

		private RowFilterAction GetRowFilterAction(UltraGridBand band)
		{
			return this.BandOverride(band).RowFilterAction != RowFilterAction.Default ? this.BandOverride(band).RowFilterAction : this.displayLayout.Override.RowFilterAction;
		}

		/// <summary>Whether the row is filtered out where filtered-out rows are disabled (its cells can't be edited).</summary>
		private bool IsDisabledByFilter(UltraGridRow row)
		{
			return row.IsFilteredOut && this.GetRowFilterAction(row.Band) == RowFilterAction.DisableFilteredOutRows;
		}

		/// <summary>A data cell under an active filter: the filtered-in/out row appearance, and where the action filters cells, the filtered-in/out
		/// cell appearance of a filtered column, fill its back and give the text colour (else the given one).</summary>
		private Color PaintFilteredCell(Graphics graphics, UltraGridRow row, UltraGridColumn column, Rectangle cell, Color fore)
		{
			if (row.ListObject == null || row.ParentCollection == null)
				return fore;
			ColumnFiltersCollection filters = this.ColumnFiltersOf(row.ParentCollection);
			if (!row.Band.Columns.Cast<UltraGridColumn>().Any(c => filters[c].FilterConditions.Count > 0))
				return fore;
			UltraGridOverride layout = this.displayLayout.Override;
			bool rowIn = !row.IsFilteredOut;
			Appearance appearance = rowIn ? layout.FilteredInRowAppearance : layout.FilteredOutRowAppearance;
			RowFilterAction action = this.GetRowFilterAction(row.Band);
			// A disabled row the filters leave out is grey; other actions show only the appearances that are set.
			if (!rowIn && action == RowFilterAction.DisableFilteredOutRows)
				fore = SystemColors.GrayText;
			ColumnFilter filter = filters[column];
			if ((action == RowFilterAction.FilterCells || action == RowFilterAction.RowsAndCells) && filter.FilterConditions.Count > 0)
			{
				bool cellIn = filter.MeetsCriteria(row);
				Appearance cellAppearance = cellIn ? layout.FilteredInCellAppearance : layout.FilteredOutCellAppearance;
				if (cellAppearance != null && (!cellAppearance.BackColor.IsEmpty || !cellAppearance.ForeColor.IsEmpty))
					appearance = cellAppearance;
			}
			if (appearance == null)
				return fore;
			if (!appearance.BackColor.IsEmpty)
				using (Brush back = new SolidBrush(appearance.BackColor))
					graphics.FillRectangle(back, cell);
			return AppearanceFore(appearance, fore);
		}
			/// <summary>The filter UI provider's menu last shown.</summary>
		private ContextMenuStrip filterProviderMenu;

		/// <summary>Where the band or the layout has a filter UI provider, a header's filter button shows its menu: the tools (a "Number/Date/Text
		/// Filters" sub-menu of operators by default) as AfterMenuPopulate leaves them, then the column's values to check (the values of rows the
		/// other columns' filters pass, where the provider hides impossible items) and OK, which filters on the checked values. False without a provider.</summary>
		private bool ShowFilterProviderMenu(UltraGridColumn column, Rectangle header, RowsCollection scope)
		{
			Infragistics.Win.SupportDialogs.FilterUIProvider.UltraGridFilterUIProvider provider = (this.BandOverride(column.Band).FilterUIProvider ?? this.displayLayout.Override.FilterUIProvider) as Infragistics.Win.SupportDialogs.FilterUIProvider.UltraGridFilterUIProvider;
			if (provider == null)
				return false;
			ColumnFiltersCollection filters = scope != null ? this.ColumnFiltersOf(scope) : column.Band.ColumnFilters;
			ColumnFilter filter = filters[column];
			Type type = System.Nullable.GetUnderlyingType(column.DataType) ?? column.DataType;
			string kind = type == typeof(DateTime) ? "Date Filters" : type.IsPrimitive && type != typeof(bool) && type != typeof(char) || type == typeof(decimal) ? "Number Filters" : "Text Filters";
			List<Infragistics.Win.SupportDialogs.FilterUIProvider.FilterTool> tools = new List<Infragistics.Win.SupportDialogs.FilterUIProvider.FilterTool> { new Infragistics.Win.SupportDialogs.FilterUIProvider.FilterTool(kind) { DisplayText = kind } };
			provider.OnAfterMenuPopulate(new Infragistics.Win.SupportDialogs.FilterUIProvider.AfterMenuPopulateEventArgs { ColumnFilter = filter, MenuItems = tools });
			if (this.filterProviderMenu != null)
				this.filterProviderMenu.Dispose();
			ContextMenuStrip menu = this.filterProviderMenu = new ContextMenuStrip();
			foreach (Infragistics.Win.SupportDialogs.FilterUIProvider.FilterTool tool in tools)
			{
				Infragistics.Win.SupportDialogs.FilterUIProvider.FilterTool clicked = tool;
				ToolStripMenuItem item = new ToolStripMenuItem(tool.DisplayText ?? tool.Id);
				if (tool is Infragistics.Win.SupportDialogs.FilterUIProvider.FilterButtonTool)
					item.Click += (s, e) =>
					{
						provider.OnButtonToolClick(new Infragistics.Win.SupportDialogs.FilterUIProvider.ButtonToolClickEventArgs { Tool = clicked });
						this.Invalidate();
					};
				else
					foreach (FilterComparisionOperator op in this.GetFilterOperators(column))
					{
						FilterComparisionOperator picked = op;
						item.DropDownItems.Add(OperatorName(op) + "...", null, (s, e) =>
						{
							string operand = AskFilterOperand(column.Header.Caption + " " + OperatorName(picked).ToLowerInvariant());
							if (operand != null)
								this.ApplyColumnFilter(column, picked, operand, scope);
						});
					}
				menu.Items.Add(item);
			}
			// The values to check: "(Select All)", then each distinct value, checked where the column's filter passes it.
			bool hideImpossible = provider.OperandListFilterBehavior == OperandListFilterBehavior.HideImpossibleItems;
			Dictionary<string, KeyValuePair<object, bool>> values = new Dictionary<string, KeyValuePair<object, bool>>(StringComparer.CurrentCultureIgnoreCase);
			foreach (UltraGridRow row in scope != null && filters != column.Band.ColumnFilters ? scope.Cast<UltraGridRow>() : this.RowsOfBand(this.rows, column.Band))
			{
				object value = row.Cells[column].Value;
				string text = row.Cells[column].Text;
				if (value == null || value is DBNull || values.ContainsKey(text)
					|| (hideImpossible && row.Band.Columns.Cast<UltraGridColumn>().Any(c => c != column && !filters[c].MeetsCriteria(row))))
					continue;
				values.Add(text, new KeyValuePair<object, bool>(value, filter.MeetsCriteria(row)));
				if (values.Count == 1000)
					break;
			}
			CheckedListBox box = new CheckedListBox { CheckOnClick = true, IntegralHeight = false, Font = this.Font };
			box.Items.Add("(Select All)", values.Values.All(v => v.Value));
			List<KeyValuePair<string, KeyValuePair<object, bool>>> ordered = values.OrderBy(v => v.Value.Key, Comparer<object>.Create(FilterCondition.Compare)).ToList();
			foreach (KeyValuePair<string, KeyValuePair<object, bool>> value in ordered)
				box.Items.Add(value.Key, value.Value.Value);
			box.ItemCheck += (s, e) =>
			{
				if (e.Index == 0)
					this.BeginInvoke(new MethodInvoker(() => { for (int i = 1; i < box.Items.Count; i++) box.SetItemChecked(i, box.GetItemChecked(0)); }));
			};
			box.Size = new Size(Math.Max(header.Width, 180), Math.Min(15, box.Items.Count) * box.ItemHeight + 6);
			menu.Items.Add(new ToolStripSeparator());
			menu.Items.Add(new ToolStripControlHost(box) { AutoSize = false, Size = box.Size, Margin = Padding.Empty, Padding = Padding.Empty });
			menu.Items.Add("OK", null, (s, e) =>
			{
				List<object> checkedValues = new List<object>();
				for (int i = 1; i < box.Items.Count; i++)
					if (box.GetItemChecked(i))
						checkedValues.Add(ordered[i - 1].Value.Key);
				if (checkedValues.Count == ordered.Count)
					this.ApplyColumnFilter(column, FilterComparisionOperator.Equals, null, scope);
				else if (checkedValues.Count == 0)
					this.ApplyColumnFilter(column, FilterComparisionOperator.Equals, DBNull.Value, scope);
				else
					this.ApplyColumnFilter(column, FilterComparisionOperator.Equals, checkedValues[0], scope, checkedValues.Skip(1));
			});
			menu.Show(this, new Point(header.Left, header.Bottom));
			return true;
		}

		/// <summary>Asks for a filter operand in a small dialog; null when cancelled.</summary>
		private static string AskFilterOperand(string caption)
		{
			using (Form dialog = new Form { Text = caption, FormBorderStyle = FormBorderStyle.FixedDialog, ClientSize = new Size(300, 70), StartPosition = FormStartPosition.CenterScreen, MinimizeBox = false, MaximizeBox = false })
			{
				TextBox box = new TextBox { Bounds = new Rectangle(10, 10, 280, 20) };
				Button ok = new Button { Text = "OK", DialogResult = DialogResult.OK, Bounds = new Rectangle(130, 40, 75, 23) };
				Button cancel = new Button { Text = "Cancel", DialogResult = DialogResult.Cancel, Bounds = new Rectangle(215, 40, 75, 23) };
				dialog.Controls.AddRange(new Control[] { box, ok, cancel });
				dialog.AcceptButton = ok;
				dialog.CancelButton = cancel;
				return dialog.ShowDialog() == DialogResult.OK ? box.Text : null;
			}
		}
	}
}
