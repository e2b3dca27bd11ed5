// Stand-in for the vendor control library (not its code): group-by rows that show their summaries as cells (the rest of the grid is in UltraGrid.cs).
// Where the band's GroupBySummaryDisplayStyleResolved is SummaryCells, a group-by row shows its description and, on its line, each summary shown
// in group-by rows in a cell under its column; with SummaryCellsAlwaysBelowDescription the cells take the lines below the description; with Text
// the summaries follow the description (DescriptionWithSummaries).
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinGrid
{
	public partial class UltraGrid
	{
		/// <summary>The group's summary lines that show as cells (none where the style is Text).</summary>
		private List<List<SummaryValue>> GroupBySummaryLines(UltraGridGroupByRow row)
		{
			if (row.Band.GroupBySummaryDisplayStyleResolved == GroupBySummaryDisplayStyle.Text)
				return new List<List<SummaryValue>>();
			return row.Rows.SummaryValues.GetLines(SummaryDisplayAreas.InGroupByRows);
		}

		/// <summary>How many lines the summary cells stand below the group-by row's description line (0: on it).</summary>
		private static int GroupBySummaryOffset(UltraGridGroupByRow row)
		{
			return row.Band.GroupBySummaryDisplayStyleResolved == GroupBySummaryDisplayStyle.SummaryCellsAlwaysBelowDescription ? 1 : 0;
		}

		/// <summary>How many lines high a group-by row is: its description line, or its summary lines where more, below it where asked.</summary>
		private int GroupByRowLineCount(UltraGridGroupByRow row)
		{
			int summaryLines = this.GroupBySummaryLines(row).Count;
			return summaryLines == 0 ? 1 : Math.Max(1, GroupBySummaryOffset(row) + summaryLines);
		}

		/// <summary>The left of the first summary cell beside the description (its right end where none stands there).</summary>
		private int GroupByDescriptionRight(UltraGridGroupByRow row, int y, int right)
		{
			List<List<SummaryValue>> lines = this.GroupBySummaryLines(row);
			if (lines.Count == 0 || GroupBySummaryOffset(row) > 0)
				return right;
			return this.GetCellBounds(row.Band, y).Where(b => lines[0].Exists(v => v.ShownColumn == b.Key)).Select(b => b.Value.Left).DefaultIfEmpty(right).Min();
		}

		/// <summary>Draws each summary cell under its column in the band's, else the layout's GroupBySummaryValueAppearance (its colours and alignment).</summary>
		private void DrawGroupBySummaryCells(Graphics graphics, UltraGridGroupByRow row, int y)
		{
			Appearance own = row.Band.Override.GroupBySummaryValueAppearance, layout = this.displayLayout.Override.GroupBySummaryValueAppearance;
			Color back = !own.BackColor.IsEmpty ? own.BackColor : layout.BackColor;
			Color fore = !own.ForeColor.IsEmpty ? own.ForeColor : !layout.ForeColor.IsEmpty ? layout.ForeColor : SystemColors.ControlText;
			HAlign align = own.TextHAlign != HAlign.Default ? own.TextHAlign : layout.TextHAlign;
			TextFormatFlags flags = TextFormatFlags.VerticalCenter | TextFormatFlags.SingleLine | TextFormatFlags.EndEllipsis | TextFormatFlags.NoPrefix
				| (align == HAlign.Right ? TextFormatFlags.Right : align == HAlign.Center ? TextFormatFlags.HorizontalCenter : TextFormatFlags.Left);
			int top = y + GroupBySummaryOffset(row) * this.LineHeight;
			foreach (List<SummaryValue> line in this.GroupBySummaryLines(row))
			{
				foreach (KeyValuePair<UltraGridColumn, Rectangle> bounds in this.GetCellBounds(row.Band, top))
				{
					SummaryValue value = line.Find(v => v.ShownColumn == bounds.Key);
					if (value == null || bounds.Value.Width <= 0)
						continue;
					Rectangle cell = new Rectangle(bounds.Value.X, top + 1, bounds.Value.Width, this.LineHeight - 2);
					if (!back.IsEmpty)
						using (Brush brush = new SolidBrush(back))
							graphics.FillRectangle(brush, cell);
					graphics.DrawRectangle(SystemPens.ControlDark, cell.X, cell.Y, cell.Width - 1, cell.Height - 1);
					TextRenderer.DrawText(graphics, value.SummaryText, this.Font, Rectangle.Inflate(cell, -3, 0), fore, flags);
				}
				top += this.LineHeight;
			}
		}
	}
}
