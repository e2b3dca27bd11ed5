// Stand-in for the vendor control library (not its code): the grid's add-new box (the rest of the grid is in UltraGrid.cs).
// Where the layout's AddNewBox is not hidden, the box takes the lines above the rows: its prompt, then an "Add" button for each
// shown band, each band's button a line lower than its parent band's and right of the button before it. A click on a button adds
// a row to that band (UltraGridBand.AddNew: under the active row, or its ancestor in the parent band), which becomes the active row;
// a child band's button is greyed while no row of its parent band (or below it) is active.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinGrid
{
	public partial class UltraGrid
	{
		/// <summary>Whether the grid shows the add-new box (it is not hidden and the grid is bound).</summary>
		private bool ShowsAddNewBox
		{
			get { return !this.displayLayout.AddNewBox.Hidden && this.list != null; }
		}

		/// <summary>The box takes a line for each level of the shown bands.</summary>
		private void AddAddNewBoxLines(List<object> lines)
		{
			if (!this.ShowsAddNewBox)
				return;
			int levels = this.displayLayout.Bands.Cast<UltraGridBand>().Where(b => !b.HiddenResolved).Select(b => b.Depth + 1).DefaultIfEmpty(1).Max();
			for (int i = 0; i < levels; i++)
				lines.Add(this.displayLayout.AddNewBox);
		}

		/// <summary>The shown bands with their buttons' bounds in the box whose top is at top.</summary>
		private List<KeyValuePair<UltraGridBand, Rectangle>> AddNewBoxButtons(int top)
		{
			List<KeyValuePair<UltraGridBand, Rectangle>> buttons = new List<KeyValuePair<UltraGridBand, Rectangle>>();
			string prompt = this.displayLayout.AddNewBox.Prompt;
			int x = 6 + (string.IsNullOrEmpty(prompt) ? 0 : TextRenderer.MeasureText(prompt, this.Font).Width + 6);
			foreach (UltraGridBand band in this.displayLayout.Bands)
			{
				if (band.HiddenResolved)
					continue;
				int width = TextRenderer.MeasureText(AddNewButtonText(band), this.Font).Width + 16;
				buttons.Add(new KeyValuePair<UltraGridBand, Rectangle>(band, new Rectangle(x, top + band.Depth * this.LineHeight + 2, width, this.LineHeight - 4)));
				x += width;
			}
			return buttons;
		}

		private static string AddNewButtonText(UltraGridBand band)
		{
			if (!string.IsNullOrEmpty(band.AddButtonCaption))
				return band.AddButtonCaption;
			return "Add " + (string.IsNullOrEmpty(band.Header.Caption) ? band.Key : band.Header.Caption);
		}

		/// <summary>Whether the band's button adds a row: a top band's always, a child band's where the active row is in its parent band or below it.</summary>
		private bool CanAddFromAddNewBox(UltraGridBand band)
		{
			if (band.ParentBand == null)
				return true;
			for (UltraGridRow row = this.ActiveRow; row != null; row = row.ParentRow)
				if (row.Band == band.ParentBand && row.ListObject != null)
					return true;
			return false;
		}

		/// <summary>Draws the box (on its first line) in its appearance's colours; false for other lines.</summary>
		private bool DrawAddNewBoxLine(Graphics graphics, List<object> lines, int index)
		{
			if (!(lines[index] is AddNewBox))
				return false;
			if (index > 0 && lines[index - 1] is AddNewBox)
				return true;
			int top = this.LineTop(index);
			AddNewBox settings = this.displayLayout.AddNewBox;
			Rectangle box = new Rectangle(0, top, this.RowsAreaWidth, lines.Count(l => l is AddNewBox) * this.LineHeight);
			using (Brush brush = new SolidBrush(settings.Appearance.BackColor.IsEmpty ? SystemColors.ControlDark : settings.Appearance.BackColor))
				graphics.FillRectangle(brush, box);
			graphics.DrawRectangle(SystemPens.ControlDarkDark, box.X, box.Y, box.Width - 1, box.Height - 1);
			TextFormatFlags flags = TextFormatFlags.Left | TextFormatFlags.VerticalCenter | TextFormatFlags.SingleLine | TextFormatFlags.NoPrefix;
			if (!string.IsNullOrEmpty(settings.Prompt))
				TextRenderer.DrawText(graphics, settings.Prompt, this.Font, new Rectangle(6, top, box.Width, this.LineHeight), settings.Appearance.ForeColor.IsEmpty ? SystemColors.ControlText : settings.Appearance.ForeColor, flags);
			foreach (KeyValuePair<UltraGridBand, Rectangle> button in this.AddNewBoxButtons(top))
			{
				bool enabled = this.CanAddFromAddNewBox(button.Key);
				ControlPaint.DrawButton(graphics, button.Value, enabled ? ButtonState.Normal : ButtonState.Inactive);
				TextRenderer.DrawText(graphics, AddNewButtonText(button.Key), this.Font, button.Value, enabled ? SystemColors.ControlText : SystemColors.GrayText, flags | TextFormatFlags.HorizontalCenter);
			}
			return true;
		}

		/// <summary>A left press in the box: on an enabled button it adds a row to the button's band; true where the press was in the box.</summary>
		private bool OnAddNewBoxMouseDown(Point point)
		{
			int y;
			if (!(this.GetLineAt(point, out y) is AddNewBox))
				return false;
			List<object> lines = this.GetLines();
			int top = this.LineTop(lines.IndexOf(this.displayLayout.AddNewBox));
			KeyValuePair<UltraGridBand, Rectangle> button = this.AddNewBoxButtons(top).FirstOrDefault(b => b.Value.Contains(point));
			if (button.Key != null && this.CanAddFromAddNewBox(button.Key))
			{
				this.EndCellEdit(true);
				button.Key.AddNew();
				this.Invalidate();
			}
			return true;
		}
	}
}
