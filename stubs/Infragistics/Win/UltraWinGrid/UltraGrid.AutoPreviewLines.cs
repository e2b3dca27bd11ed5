// Stand-in for the vendor control library (not its code): the height of a row's preview (the rest of the grid is in UltraGrid.cs). Where
// the band's AutoPreviewMaxLines is above 0, the preview text wraps in the preview's width onto as many lines as it needs, up to that many;
// while it is unset the preview takes one line.
using System;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinGrid
{
	public partial class UltraGrid
	{
		/// <summary>The lines the row's preview takes: its wrapped text's, from one up to its band's AutoPreviewMaxLines.</summary>
		private int AutoPreviewLineCount(UltraGridRow row)
		{
			int maxLines = row.Band.AutoPreviewMaxLines;
			if (maxLines <= 1)
				return 1;
			int width = Math.Max(1, this.AutoPreviewTextBounds(row, 0, 1).Width);
			int height = TextRenderer.MeasureText(AutoPreviewText(row), this.Font, new Size(width, 0), TextFormatFlags.WordBreak | TextFormatFlags.NoPrefix).Height;
			int oneLine = Math.Max(1, TextRenderer.MeasureText("Ag", this.Font, new Size(width, 0), TextFormatFlags.WordBreak | TextFormatFlags.NoPrefix).Height);
			return Math.Max(1, Math.Min(maxLines, (height + oneLine / 2) / oneLine));
		}

		/// <summary>Where the row's preview text is drawn on its preview line at y, the given number of lines high.</summary>
		private Rectangle AutoPreviewTextBounds(UltraGridRow row, int y, int lineCount)
		{
			int left = this.RowIndent(row.Band) + this.RowSelectorWidth(row.Band);
			return Rectangle.Inflate(new Rectangle(left, y, Math.Max(0, this.ClientSize.Width - left), lineCount * this.LineHeight), -3 - BandIndent, 0);
		}

		/// <summary>The flags a preview of more than one line is drawn with: wrapped at words, from the top.</summary>
		private static TextFormatFlags AutoPreviewFlags(TextFormatFlags flags, int lineCount)
		{
			return lineCount <= 1 ? flags : (flags & ~TextFormatFlags.SingleLine) | TextFormatFlags.WordBreak;
		}
	}
}
