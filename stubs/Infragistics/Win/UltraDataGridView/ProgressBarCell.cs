// Stand-in for the vendor control library (not its code): a data grid view cell of a progress bar column, drawn as a bar.
using System;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.UltraDataGridView
{
	/// <summary>Draws its value as a bar filled from its column's Minimum to Maximum, with the percentage in the middle.</summary>
	internal class ProgressBarCell : DataGridViewTextBoxCell
	{
		protected override void Paint(Graphics graphics, Rectangle clipBounds, Rectangle cellBounds, int rowIndex, DataGridViewElementStates cellState, object value, object formattedValue, string errorText, DataGridViewCellStyle cellStyle, DataGridViewAdvancedBorderStyle advancedBorderStyle, DataGridViewPaintParts paintParts)
		{
			base.Paint(graphics, clipBounds, cellBounds, rowIndex, cellState, value, formattedValue, errorText, cellStyle, advancedBorderStyle, paintParts & ~DataGridViewPaintParts.ContentForeground);
			UltraProgressBarEditorColumn column = this.OwningColumn as UltraProgressBarEditorColumn;
			if (column == null || value == null || value == DBNull.Value || (paintParts & DataGridViewPaintParts.ContentForeground) == 0)
				return;
			double range = Math.Max(1, column.Maximum - column.Minimum);
			double part = Math.Max(0, Math.Min(1, (Convert.ToDouble(value) - column.Minimum) / range));
			Rectangle bar = new Rectangle(cellBounds.X + 2, cellBounds.Y + 2, cellBounds.Width - 5, cellBounds.Height - 5);
			graphics.FillRectangle(SystemBrushes.Window, bar);
			graphics.FillRectangle(SystemBrushes.Highlight, bar.X, bar.Y, (int)(bar.Width * part), bar.Height);
			graphics.DrawRectangle(SystemPens.ControlDark, bar);
			TextRenderer.DrawText(graphics, Math.Round(part * 100) + "%", cellStyle.Font, bar, SystemColors.ControlText, TextFormatFlags.HorizontalCenter | TextFormatFlags.VerticalCenter);
		}
	}
}
