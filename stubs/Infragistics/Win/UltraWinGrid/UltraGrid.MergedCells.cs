// Stand-in for the vendor control library (not its code): merged cells (the rest of the grid is in UltraGrid.cs). Where a column's,
// else its band's, else the layout's MergedCellStyle is Always (or OnlyWhenSorted while the column is sorted), the cells of
// neighbouring sibling rows with the same value (or text, by MergedCellEvaluationType; empty cells don't merge) show as one cell: one area over those rows,
// in the merged cell appearance's colours, with the text once.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinGrid
{
	public partial class UltraGrid
	{
		/// <summary>The merged areas met while painting, by their first line and column, with that line's row.</summary>
		private readonly Dictionary<Tuple<int, UltraGridColumn>, KeyValuePair<UltraGridRow, Rectangle>> mergedAreas = new Dictionary<Tuple<int, UltraGridColumn>, KeyValuePair<UltraGridRow, Rectangle>>();

		private bool MergesCells(UltraGridColumn column)
		{
			MergedCellStyle style = column.MergedCellStyle != MergedCellStyle.Default ? column.MergedCellStyle
				: column.Band.Override.MergedCellStyle != MergedCellStyle.Default ? column.Band.Override.MergedCellStyle : this.displayLayout.Override.MergedCellStyle;
			return style == MergedCellStyle.Always || (style == MergedCellStyle.OnlyWhenSorted && (column.SortIndicator == SortIndicator.Ascending || column.SortIndicator == SortIndicator.Descending));
		}

		/// <summary>Whether the lines at a and b are sibling data rows whose cells of the column merge.</summary>
		private static bool MergeSame(List<object> lines, int a, int b, UltraGridColumn column)
		{
			UltraGridRow first = a >= 0 && a < lines.Count ? lines[a] as UltraGridRow : null, second = b >= 0 && b < lines.Count ? lines[b] as UltraGridRow : null;
			if (first == null || second == null || string.IsNullOrEmpty(first.Cells[column].Text) || first.ListObject == null || second.ListObject == null || first.ParentCollection != second.ParentCollection || first is UltraGridGroupByRow || second is UltraGridGroupByRow)
				return false;
			return column.MergedCellEvaluationType == MergedCellEvaluationType.MergeSameText ? first.Cells[column].Text == second.Cells[column].Text : Equals(first.Cells[column].Value, second.Cells[column].Value);
		}

		/// <summary>Where the row's cell at the line merges with a neighbour's, keeps the merged area (drawn by DrawMergedCells) and returns true.</summary>
		private bool AddMergedCell(List<object> lines, int index, UltraGridColumn column, Rectangle cellBounds)
		{
			if (!this.MergesCells(column))
				return false;
			int start = index, end = index;
			while (MergeSame(lines, start - 1, start, column))
				start--;
			while (MergeSame(lines, end, end + 1, column))
				end++;
			if (start == end)
				return false;
			Tuple<int, UltraGridColumn> key = Tuple.Create(start, column);
			if (!this.mergedAreas.ContainsKey(key))
			{
				int top = this.LineTop(start);
				this.mergedAreas[key] = new KeyValuePair<UltraGridRow, Rectangle>((UltraGridRow)lines[start], new Rectangle(cellBounds.X, top, cellBounds.Width, this.LineTop(end) + this.lineHeights[end] - 1 - top));
			}
			return true;
		}

		/// <summary>Draws the merged areas over the rows: the merged cell appearance's (the column's, else the band's, else the layout's) back colour, a border and the text once.</summary>
		private void DrawMergedCells(Graphics graphics, TextFormatFlags flags)
		{
			foreach (KeyValuePair<Tuple<int, UltraGridColumn>, KeyValuePair<UltraGridRow, Rectangle>> area in this.mergedAreas)
			{
				UltraGridColumn column = area.Key.Item2;
				Appearance[] appearances = { column.MergedCellAppearance, column.Band.Override.MergedCellAppearance, this.displayLayout.Override.MergedCellAppearance };
				Color back = Array.Find(appearances, a => a != null && !a.BackColor.IsEmpty)?.BackColor ?? SystemColors.Window;
				Color fore = Array.Find(appearances, a => a != null && !a.ForeColor.IsEmpty)?.ForeColor ?? this.ForeColor;
				Rectangle bounds = area.Value.Value;
				using (Brush brush = new SolidBrush(back))
					graphics.FillRectangle(brush, bounds);
				graphics.DrawRectangle(SystemPens.ControlDark, bounds);
				TextRenderer.DrawText(graphics, area.Value.Key.Cells[column].Text, this.Font, Rectangle.Inflate(bounds, -3, 0), fore, flags);
			}
			this.mergedAreas.Clear();
		}
	}
}
