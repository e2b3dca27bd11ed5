// Stand-in for the vendor control library (not its code): the summary footer's caption (the rest of the grid is in UltraGrid.cs). Where
// the override's SummaryFooterCaptionVisible (the band's, else the layout's) is True, a line above a rows collection's summaries shows
// its band's SummaryFooterCaption ("Grand Summaries" while none is set) across the band's columns, in SummaryFooterCaptionAppearance.
using System.Collections.Generic;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinGrid
{
	public partial class UltraGrid
	{
		/// <summary>Adds the rows' summary lines at the top (or the bottom), with the caption line above them where it shows.</summary>
		private void AddSummaryLines(RowsCollection rows, List<object> lines, bool top)
		{
			List<List<SummaryValue>> summaries = rows.SummaryValues.GetLines(top);
			if (summaries.Count > 0 && this.ShowsSummaryFooterCaption(rows.Band))
				lines.Add(new SummaryCaptionLine(rows, top));
			lines.AddRange(summaries);
		}

		/// <summary>Whether the line is a summary line of the top band's rows (or its caption) at the top (or the bottom) that shows a TopFixed
		/// (BottomFixed) summary: it stays in view above (below) the scrolled rows.</summary>
		private bool IsFixedSummaryLine(object line, bool top)
		{
			List<SummaryValue> values = line as List<SummaryValue>;
			SummaryCaptionLine caption = line as SummaryCaptionLine;
			if (caption != null && caption.Top == top && caption.Rows == this.rows)
				values = this.rows.SummaryValues.GetLines(top).FirstOrDefault();
			SummaryDisplayAreas area = top ? SummaryDisplayAreas.TopFixed : SummaryDisplayAreas.BottomFixed;
			return values != null && values.Count > 0 && values[0].ParentRows == this.rows
				&& values.Any(v => (this.rows.SummaryValues.GetDisplayArea(v.SummarySettings) & area) != 0);
		}

		private bool ShowsSummaryFooterCaption(UltraGridBand band)
		{
			DefaultableBoolean visible = this.BandOverride(band).SummaryFooterCaptionVisible;
			return (visible != DefaultableBoolean.Default ? visible : this.displayLayout.Override.SummaryFooterCaptionVisible) == DefaultableBoolean.True;
		}

		private bool DrawSummaryCaptionLine(Graphics graphics, List<object> lines, int index, TextFormatFlags flags)
		{
			SummaryCaptionLine line = lines[index] as SummaryCaptionLine;
			if (line == null)
				return false;
			UltraGridBand band = line.Rows.Band;
			int y = this.LineTop(index);
			Rectangle r = this.BandHeaderBounds(band, y);
			this.DrawLineSeparators(graphics, lines, index, y);
			Appearance appearance = this.BandOverride(band).SummaryFooterCaptionAppearance;
			if (appearance == null || (appearance.BackColor.IsEmpty && appearance.ForeColor.IsEmpty && appearance.FontData.Bold == DefaultableBoolean.Default))
				appearance = this.displayLayout.Override.SummaryFooterCaptionAppearance;
			graphics.FillRectangle(SystemBrushes.Control, r);
			AppearancePainting.FillBackground(graphics, r, appearance);
			graphics.DrawRectangle(SystemPens.ControlDark, r.X, r.Y, r.Width - 1, r.Height - 1);
			Font font = AppearancePainting.CreateFont(this.Font, appearance.FontData) ?? this.Font;
			Color foreColor = appearance.ForeColor.IsEmpty ? SystemColors.ControlText : appearance.ForeColor;
			TextRenderer.DrawText(graphics, band.SummaryFooterCaption ?? "Grand Summaries", font, Rectangle.Inflate(r, -3, 0), foreColor, flags);
			return true;
		}

		/// <summary>The caption line above a rows collection's top (or bottom) summaries.</summary>
		private sealed class SummaryCaptionLine : RowsLine
		{
			internal SummaryCaptionLine(RowsCollection rows, bool top)
				: base(rows)
			{
				this.Top = top;
			}

			internal bool Top { get; private set; }

			public override bool Equals(object obj)
			{
				return base.Equals(obj) && ((SummaryCaptionLine)obj).Top == this.Top;
			}

			public override int GetHashCode()
			{
				return base.GetHashCode();
			}
		}
	}
}
