// Stand-in for the vendor control library (not its code): a data grid view column editing its cells in a color picker.
namespace Infragistics.Win.UltraDataGridView
{
	/// <summary>Its cells show a swatch of their colour before its text.</summary>
	public class UltraColorPickerColumn : UltraColumnBase
	{
		public UltraColorPickerColumn()
			: base(new SwatchCell())
		{
		}

		private sealed class SwatchCell : System.Windows.Forms.DataGridViewTextBoxCell
		{
			protected override void Paint(System.Drawing.Graphics graphics, System.Drawing.Rectangle clipBounds, System.Drawing.Rectangle cellBounds, int rowIndex, System.Windows.Forms.DataGridViewElementStates cellState, object value, object formattedValue, string errorText, System.Windows.Forms.DataGridViewCellStyle cellStyle, System.Windows.Forms.DataGridViewAdvancedBorderStyle advancedBorderStyle, System.Windows.Forms.DataGridViewPaintParts paintParts)
			{
				cellStyle.Padding = new System.Windows.Forms.Padding(cellBounds.Height, 0, 0, 0);
				base.Paint(graphics, clipBounds, cellBounds, rowIndex, cellState, value, formattedValue, errorText, cellStyle, advancedBorderStyle, paintParts);
				if (!(value is System.Drawing.Color))
					return;
				System.Drawing.Rectangle swatch = new System.Drawing.Rectangle(cellBounds.X + 3, cellBounds.Y + 3, cellBounds.Height - 6, cellBounds.Height - 7);
				using (System.Drawing.SolidBrush brush = new System.Drawing.SolidBrush((System.Drawing.Color)value))
					graphics.FillRectangle(brush, swatch);
				graphics.DrawRectangle(System.Drawing.Pens.Black, swatch);
			}
		}
	}
}
