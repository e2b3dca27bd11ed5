// Stand-in for the vendor control library (not its code): the grid's fixed rows and the spacing and separators round its special rows
// (the rest of the grid is in UltraGrid.cs). A rows collection's fixed rows show before its other rows (FixedRowStyle Top, the default)
// or after them (Bottom), in the rows' order (FixedRowSortOrder Sorted) or the order they were fixed (FixOrder); the top band's stay in
// view while the other rows scroll. They are drawn in the fixed row appearances; where FixedRowIndicator is Button, a pin button in each
// row selector fixes and unfixes its row (up to FixedRowsLimit where that is above 0). The filter row, the add row and the summaries
// keep their spacing before and after; where SpecialRowSeparator asks for it, a separator SpecialRowSeparatorHeight high, in
// SpecialRowSeparatorAppearance and BorderStyleSpecialRowSeparator, divides the headers, the filter row, the add row, the fixed rows and
// the summaries from the other rows.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinGrid
{
	public partial class UltraGrid
	{
		/// <summary>The space above and below each line (a separator's height included), the top of each line's space and of the line itself
		/// as laid out unscrolled (the space's tops end with the lines' height), and where the lines that stay in view at the bottom start.</summary>
		private LineSpace[] lineSpaces = new LineSpace[0];
		private int[] spaceTops = new int[1];
		private int[] lineTops = new int[0];
		/// <summary>Each line's height: a row's RowHeight, a group-by row's lines, a preview's lines (UltraGrid.AutoPreviewLines.cs), a line for the others.</summary>
		private int[] lineHeights = new int[0];
		private int fixedBottomStart;

		private struct LineSpace
		{
			public int Before, SeparatorBefore, After, SeparatorAfter;
		}

		/// <summary>The height of all the lines with their spacing.</summary>
		private int LinesHeight
		{
			get { return this.spaceTops[this.spaceTops.Length - 1]; }
		}

		/// <summary>The height of the top lines that stay in view (with their spacing).</summary>
		private int FixedTopHeight
		{
			get { return this.spaceTops[Math.Min(this.fixedLineCount, this.spaceTops.Length - 1)]; }
		}

		/// <summary>The height of the bottom lines that stay in view (none while all the lines fit).</summary>
		private int FixedBottomHeight
		{
			get { return this.fixedBottomStart < this.lineTops.Length && this.LinesHeight > this.RowsAreaHeight ? this.LinesHeight - this.spaceTops[this.fixedBottomStart] : 0; }
		}

		/// <summary>Lays the lines out: each line LineHeight high (a row its RowHeight, a group-by row its lines) with its spacing and separators; and finds the top band's fixed rows that stay at the bottom.</summary>
		private void LayOutLines(List<object> lines)
		{
			this.lineSpaces = new LineSpace[lines.Count];
			this.spaceTops = new int[lines.Count + 1];
			this.lineTops = new int[lines.Count];
			this.lineHeights = new int[lines.Count];
			for (int i = 0; i < lines.Count; i++)
			{
				this.lineSpaces[i] = this.GetLineSpace(lines, i);
				this.AddInterBandSpace(ref this.lineSpaces[i], i);
				this.lineTops[i] = this.spaceTops[i] + this.lineSpaces[i].Before;
				UltraGridRow row = lines[i] as UltraGridRow;
				if (row == null || !this.rowHeights.TryGetValue(row, out this.lineHeights[i]))
					this.lineHeights[i] = row is UltraGridGroupByRow ? this.GroupByRowLineCount((UltraGridGroupByRow)row) * this.lineHeight
						: lines[i] is AutoPreviewLine ? this.AutoPreviewLineCount(((AutoPreviewLine)lines[i]).Row) * this.lineHeight : this.lineHeight;
				this.spaceTops[i + 1] = this.lineTops[i] + this.lineHeights[i] + this.lineSpaces[i].After;
			}
			// The top band's fixed rows on the bottom stay in view there, with the add row and the summaries below them; so do its BottomFixed summaries.
			this.fixedBottomStart = lines.Count;
			while (this.fixedBottomStart > 0 && this.IsFixedSummaryLine(lines[this.fixedBottomStart - 1], false))
				this.fixedBottomStart--;
			int start = lines.Count;
			while (start > 0 && (lines[start - 1] == this.rows.AddRow || lines[start - 1] == this.rows.TemplateAddRow || (lines[start - 1] is List<SummaryValue> && ((List<SummaryValue>)lines[start - 1])[0].ParentRows == this.rows)
				|| (lines[start - 1] is SummaryCaptionLine && ((SummaryCaptionLine)lines[start - 1]).Rows == this.rows)))
				start--;
			while (start > 0 && lines[start - 1] is UltraGridRow && ((UltraGridRow)lines[start - 1]).ParentCollection == this.rows && this.IsFixed((UltraGridRow)lines[start - 1]) && this.FixesOnBottom(this.rows.Band))
				this.fixedBottomStart = --start;
		}

		/// <summary>The space round the line: a data row's own spacing, the filter row's, the add row's and the summary footer's spacing, and the separators SpecialRowSeparator asks for.</summary>
		private LineSpace GetLineSpace(List<object> lines, int index)
		{
			LineSpace space = new LineSpace();
			object line = lines[index];
			bool first = index == 0 || lines[index - 1] != line, last = index == lines.Count - 1 || lines[index + 1] != line;
			UltraGridRow row = line as UltraGridRow;
			RowsCollection captionRows = line as RowsCollection;
			List<SummaryValue> summaries = line as List<SummaryValue>;
			SummaryCaptionLine summaryCaption = line as SummaryCaptionLine;
			RowsCollection rows = row != null ? row.ParentCollection : captionRows ?? (summaries != null && summaries.Count > 0 ? summaries[0].ParentRows : summaryCaption != null ? summaryCaption.Rows : null);
			// A data row has its RowSpacingBefore/After round it (its own, else the band's or the layout's); one that is neither the add row nor fixed no other space.
			if (row != null && row.ListObject != null && !(row is UltraGridGroupByRow))
			{
				space.Before = row.RowSpacingBeforeResolved;
				space.After = row.RowSpacingAfterResolved;
			}
			if (rows == null || rows.Band == null || row is UltraGridGroupByRow || (row != null && row.ListObject != null && row != rows.AddRow && !this.IsFixed(row)))
				return space;
			UltraGridOverride own = this.BandOverride(rows.Band), layout = this.displayLayout.Override;
			// Local functions: a million plain rows allocate no closures here.
			int spacing(Func<UltraGridOverride, int> part) => Math.Max(0, part(own) > 0 ? part(own) : part(layout));
			SpecialRowSeparator separators = own.SpecialRowSeparator != SpecialRowSeparator.None && own.SpecialRowSeparator != SpecialRowSeparator.Default ? own.SpecialRowSeparator : layout.SpecialRowSeparator;
			int height = own.SpecialRowSeparatorHeight >= 0 ? own.SpecialRowSeparatorHeight : layout.SpecialRowSeparatorHeight >= 0 ? layout.SpecialRowSeparatorHeight : 4;
			int separator(SpecialRowSeparator kind) => (separators & kind) != 0 ? height : 0;
			AllowAddNew addNew = this.GetAllowAddNew(rows.Band);
			bool addRowOnTop = addNew == AllowAddNew.FixedAddRowOnTop || addNew == AllowAddNew.TemplateOnTop || addNew == AllowAddNew.TemplateOnTopWithTabRepeat;
			if (captionRows != null && last)
				space.SeparatorAfter = separator(SpecialRowSeparator.Headers);
			else if (row != null && IsFilterRow(row))
			{
				space.Before = first ? spacing(o => o.FilterRowSpacingBefore) : 0;
				space.After = last ? spacing(o => o.FilterRowSpacingAfter) : 0;
				space.SeparatorAfter = last ? separator(SpecialRowSeparator.FilterRow) : 0;
			}
			else if (row != null && (row == rows.AddRow || row == rows.TemplateAddRow) && addNew != AllowAddNew.No && addNew != AllowAddNew.Yes)
			{
				space.Before = first ? spacing(o => o.TemplateAddRowSpacingBefore) : 0;
				space.After = last ? spacing(o => o.TemplateAddRowSpacingAfter) : 0;
				int addRowSeparator = separator(addNew == AllowAddNew.FixedAddRowOnTop || addNew == AllowAddNew.FixedAddRowOnBottom ? SpecialRowSeparator.FixedAddRow : SpecialRowSeparator.TemplateAddRow);
				if (addRowOnTop && last)
					space.SeparatorAfter = addRowSeparator;
				else if (!addRowOnTop && first)
					space.SeparatorBefore = addRowSeparator;
			}
			else if (row != null && this.IsFixed(row))
			{
				List<UltraGridRow> fixedRows = this.ShownFixedRows(rows);
				if (this.FixesOnBottom(rows.Band) && first && row == fixedRows[0])
					space.SeparatorBefore = separator(SpecialRowSeparator.FixedRows);
				else if (!this.FixesOnBottom(rows.Band) && last && row == fixedRows[fixedRows.Count - 1])
					space.SeparatorAfter = separator(SpecialRowSeparator.FixedRows);
			}
			else if (summaryCaption != null)
			{
				// The summary footer's caption (UltraGrid.SummaryFooterCaption.cs) takes the space and the separator before its summaries.
				space.Before = spacing(o => o.SummaryFooterSpacingBefore);
				space.SeparatorBefore = summaryCaption.Top ? 0 : separator(SpecialRowSeparator.SummaryRow);
			}
			else if (summaries != null)
			{
				// The summaries (a footer: below the rows, unless a row of theirs follows) have their spacing; a separator divides them from the rows.
				int end = index;
				while (end < lines.Count && lines[end] is List<SummaryValue>)
					end++;
				bool footer = !(end < lines.Count && lines[end] is UltraGridRow && ((UltraGridRow)lines[end]).ParentCollection == rows);
				if (index == 0 || !(lines[index - 1] is List<SummaryValue> || lines[index - 1] is SummaryCaptionLine))
				{
					space.Before = spacing(o => o.SummaryFooterSpacingBefore);
					space.SeparatorBefore = footer ? separator(SpecialRowSeparator.SummaryRow) : 0;
				}
				if (end == index + 1)
				{
					space.After = spacing(o => o.SummaryFooterSpacingAfter);
					space.SeparatorAfter = footer ? 0 : separator(SpecialRowSeparator.SummaryRow);
				}
			}
			// A separator next to the line is part of its space.
			space.Before += space.SeparatorBefore;
			space.After += space.SeparatorAfter;
			return space;
		}

		/// <summary>Draws the separators next to the line whose top is at y, across its band's rows.</summary>
		private void DrawLineSeparators(Graphics graphics, List<object> lines, int index, int y)
		{
			LineSpace space = index < this.lineSpaces.Length ? this.lineSpaces[index] : new LineSpace();
			if (space.SeparatorBefore == 0 && space.SeparatorAfter == 0)
				return;
			UltraGridRow row = lines[index] as UltraGridRow;
			RowsCollection captionRows = lines[index] as RowsCollection;
			List<SummaryValue> summaries = lines[index] as List<SummaryValue>;
			UltraGridBand band = row != null ? row.Band : captionRows != null ? captionRows.Band : summaries != null ? summaries[0].ParentRows.Band : ((RowsLine)lines[index]).Rows.Band;
			int left = this.RowIndent(band);
			if (space.SeparatorBefore > 0)
				this.DrawSeparator(graphics, band, new Rectangle(left, y - space.SeparatorBefore, this.RowsAreaWidth - left, space.SeparatorBefore));
			if (space.SeparatorAfter > 0)
				this.DrawSeparator(graphics, band, new Rectangle(left, y + this.lineHeights[index], this.RowsAreaWidth - left, space.SeparatorAfter));
		}

		private void DrawSeparator(Graphics graphics, UltraGridBand band, Rectangle bounds)
		{
			UltraGridOverride own = this.BandOverride(band), layout = this.displayLayout.Override;
			Appearance appearance = own.SpecialRowSeparatorAppearance != null && !own.SpecialRowSeparatorAppearance.BackColor.IsEmpty ? own.SpecialRowSeparatorAppearance : layout.SpecialRowSeparatorAppearance;
			graphics.FillRectangle(SystemBrushes.Control, bounds);
			AppearancePainting.FillBackground(graphics, bounds, appearance);
			UIElementBorderStyle border = own.BorderStyleSpecialRowSeparator != UIElementBorderStyle.Default ? own.BorderStyleSpecialRowSeparator : layout.BorderStyleSpecialRowSeparator;
			// The default border is a plain edge, so that a separator in the grid's own colour shows.
			AppearancePainting.DrawBorder(graphics, bounds, border == UIElementBorderStyle.Default ? UIElementBorderStyle.Solid : border, Color.Empty);
		}

		/// <summary>Whether the row is one of its collection's fixed rows.</summary>
		private bool IsFixed(UltraGridRow row)
		{
			return row.ParentCollection != null && row.ListObject != null && row.ParentCollection.FixedRows.Contains(row);
		}

		/// <summary>Whether the band's fixed rows show after its other rows (FixedRowStyle Bottom).</summary>
		private bool FixesOnBottom(UltraGridBand band)
		{
			FixedRowStyle style = this.BandOverride(band).FixedRowStyle != FixedRowStyle.Default ? this.BandOverride(band).FixedRowStyle : this.displayLayout.Override.FixedRowStyle;
			return style == FixedRowStyle.Bottom;
		}

		/// <summary>The collection's fixed rows that show: in the rows' order, or the order they were fixed where FixedRowSortOrder is FixOrder.</summary>
		private List<UltraGridRow> ShownFixedRows(RowsCollection rows)
		{
			FixedRowSortOrder order = this.BandOverride(rows.Band).FixedRowSortOrder != FixedRowSortOrder.Default ? this.BandOverride(rows.Band).FixedRowSortOrder : this.displayLayout.Override.FixedRowSortOrder;
			if (order == FixedRowSortOrder.FixOrder)
				return rows.FixedRows.Where(r => !r.HiddenResolved && rows.Contains(r)).ToList();
			return rows.Cast<UltraGridRow>().Where(r => rows.FixedRows.Contains(r) && !r.HiddenResolved).ToList();
		}

		/// <summary>The collection's rows in the order they show: the fixed rows first (or last, FixedRowStyle Bottom), then the others.</summary>
		private IEnumerable<UltraGridRow> RowsInShownOrder(RowsCollection rows)
		{
			if (rows.FixedRows.Count == 0)
				return rows;
			List<UltraGridRow> fixedRows = this.ShownFixedRows(rows);
			IEnumerable<UltraGridRow> others = rows.Where(r => !fixedRows.Contains(r));
			return this.FixesOnBottom(rows.Band) ? others.Concat(fixedRows) : fixedRows.Concat(others);
		}

		/// <summary>Whether the band's row selectors show the button that fixes a row (FixedRowIndicator Button).</summary>
		private bool ShowsFixedRowButton(UltraGridBand band)
		{
			FixedRowIndicator indicator = this.BandOverride(band).FixedRowIndicator != FixedRowIndicator.Default ? this.BandOverride(band).FixedRowIndicator : this.displayLayout.Override.FixedRowIndicator;
			return indicator == FixedRowIndicator.Button;
		}

		/// <summary>The pin button at the right end of the row's selector whose top is at y (where the band shows one).</summary>
		private Rectangle? FixedRowButtonRect(UltraGridRow row, int y)
		{
			if (row.ListObject == null || row.IsGroupByRow || row.ParentCollection == null || !this.ShowsFixedRowButton(row.Band) || this.RowSelectorWidth(row.Band) == 0)
				return null;
			int size = Math.Min(BandIndent - 4, this.LineHeight - 4);
			return new Rectangle(this.RowIndent(row.Band) + this.RowSelectorWidth(row.Band) - size - 2, y + (this.LineHeight - size) / 2, size, size);
		}

		/// <summary>Draws the row's pin button: pushed in while the row is fixed.</summary>
		private void DrawFixedRowButton(Graphics graphics, UltraGridRow row, int y)
		{
			Rectangle? box = this.FixedRowButtonRect(row, y);
			if (!box.HasValue)
				return;
			Rectangle b = box.Value;
			bool isFixed = this.IsFixed(row);
			ControlPaint.DrawButton(graphics, b, isFixed ? ButtonState.Pushed : ButtonState.Flat);
			// A pin: its head a small circle, its point a line (upright while fixed, leaning while not).
			int middle = b.X + b.Width / 2;
			graphics.DrawLine(SystemPens.ControlText, middle, b.Y + 6, isFixed ? middle : middle - 3, b.Bottom - 2);
			graphics.FillEllipse(isFixed ? Brushes.Red : SystemBrushes.ControlDark, middle - 3, b.Y + 2, 6, 6);
		}

		/// <summary>A left press on a row's pin button fixes the row (while fewer than FixedRowsLimit are fixed, where it is above 0) or unfixes it.</summary>
		private bool OnFixedRowButtonMouseDown(Point point)
		{
			int y;
			UltraGridRow row = this.GetLineAt(point, out y) as UltraGridRow;
			Rectangle? box = row == null ? null : this.FixedRowButtonRect(row, y);
			if (!box.HasValue || !box.Value.Contains(point))
				return false;
			this.EndCellEdit(true);
			if (this.IsFixed(row))
				row.ParentCollection.FixedRows.Remove(row);
			else
			{
				int limit = this.BandOverride(row.Band).FixedRowsLimit > 0 ? this.BandOverride(row.Band).FixedRowsLimit : this.displayLayout.Override.FixedRowsLimit;
				if (limit <= 0 || row.ParentCollection.FixedRows.Count < limit)
					row.ParentCollection.FixedRows.Add(row);
			}
			return true;
		}

		/// <summary>The back (or fore) colour of the fixed row appearances for a fixed row's cells: its band's, else the layout's cell, else row appearance (Empty for other rows).</summary>
		private Color FixedRowColor(UltraGridRow row, bool back)
		{
			if (!this.IsFixed(row))
				return Color.Empty;
			foreach (UltraGridOverride settings in new[] { this.BandOverride(row.Band), this.displayLayout.Override })
				foreach (Appearance appearance in new[] { settings.FixedRowCellAppearance, settings.FixedRowAppearance })
					if (appearance != null && !(back ? appearance.BackColor : appearance.ForeColor).IsEmpty)
						return back ? appearance.BackColor : appearance.ForeColor;
			return Color.Empty;
		}
	}
}
