// Stand-in for the vendor control library (not its code): the grid's caption (the rest of the grid is in UltraGrid.cs).
// Where the grid has a Text and the layout's CaptionVisible is not False, a line above all the others shows the text centred,
// in the CaptionAppearance's colours and font.
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinGrid
{
	public partial class UltraGrid
	{
		private bool ShowsCaption
		{
			get { return !string.IsNullOrEmpty(this.Text) && this.displayLayout.CaptionVisible != DefaultableBoolean.False; }
		}

		private void AddCaptionLine(List<object> lines)
		{
			if (this.ShowsCaption)
				lines.Add(this.displayLayout.CaptionAppearance);
		}

		/// <summary>Draws the caption line; false for other lines.</summary>
		private bool DrawCaptionLine(Graphics graphics, List<object> lines, int index)
		{
			Appearance appearance = this.displayLayout.CaptionAppearance;
			if (lines[index] != appearance)
				return false;
			Rectangle line = new Rectangle(0, this.LineTop(index), this.RowsAreaWidth, this.LineHeight);
			using (Brush back = new SolidBrush(appearance.BackColor.IsEmpty ? SystemColors.ActiveCaption : appearance.BackColor))
				graphics.FillRectangle(back, line);
			using (Font font = AppearancePainting.CreateFont(this.Font, appearance.FontData))
				TextRenderer.DrawText(graphics, this.Text, font ?? this.Font, line, appearance.ForeColor.IsEmpty ? SystemColors.ActiveCaptionText : appearance.ForeColor, TextFormatFlags.HorizontalCenter | TextFormatFlags.VerticalCenter | TextFormatFlags.SingleLine | TextFormatFlags.EndEllipsis | TextFormatFlags.NoPrefix);
			return true;
		}

		protected override void OnTextChanged(System.EventArgs e)
		{
			base.OnTextChanged(e);
			this.Invalidate();
		}
	}
}
