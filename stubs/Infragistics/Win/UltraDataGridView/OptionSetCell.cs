// Stand-in for the vendor control library (not its code): a data grid view cell of an option set column, drawn as its options.
using System;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.UltraDataGridView
{
	/// <summary>Shows an option button for each of its column's items, side by side, the item of its value checked; a click on an option makes its item's data value the cell's value.</summary>
	internal class OptionSetCell : ItemTextCell
	{
		/// <summary>Edited by its options, not in a text box.</summary>
		public override Type EditType
		{
			get { return null; }
		}

		/// <summary>The place of each item's option in a cell of the size: an equal share of the width each.</summary>
		private Rectangle OptionBounds(Size cell, int item)
		{
			int width = (cell.Width - 4) / Math.Max(1, this.List.ItemCount);
			return new Rectangle(2 + item * width, 0, width, cell.Height);
		}

		protected override void Paint(Graphics graphics, Rectangle clipBounds, Rectangle cellBounds, int rowIndex, DataGridViewElementStates cellState, object value, object formattedValue, string errorText, DataGridViewCellStyle cellStyle, DataGridViewAdvancedBorderStyle advancedBorderStyle, DataGridViewPaintParts paintParts)
		{
			base.Paint(graphics, clipBounds, cellBounds, rowIndex, cellState, value, formattedValue, errorText, cellStyle, advancedBorderStyle, paintParts & ~DataGridViewPaintParts.ContentForeground);
			if (this.List == null || (paintParts & DataGridViewPaintParts.ContentForeground) == 0)
				return;
			Color fore = (cellState & DataGridViewElementStates.Selected) != 0 ? cellStyle.SelectionForeColor : cellStyle.ForeColor;
			for (int i = 0; i < this.List.ItemCount; i++)
			{
				Rectangle option = this.OptionBounds(cellBounds.Size, i);
				option.Offset(cellBounds.Location);
				bool chosen = Equals(this.List.GetText(i), formattedValue);
				ControlPaint.DrawRadioButton(graphics, option.X, option.Y + (option.Height - 13) / 2, 13, 13, chosen ? ButtonState.Checked : ButtonState.Normal);
				TextRenderer.DrawText(graphics, this.List.GetText(i), cellStyle.Font, new Rectangle(option.X + 15, option.Y, Math.Max(0, option.Width - 15), option.Height), fore, TextFormatFlags.VerticalCenter | TextFormatFlags.Left);
			}
		}

		/// <summary>A click on an option gives the cell its item's data value.</summary>
		protected override void OnMouseClick(DataGridViewCellMouseEventArgs e)
		{
			base.OnMouseClick(e);
			if (e.Button != MouseButtons.Left || this.List == null || this.ReadOnly)
				return;
			for (int i = 0; i < this.List.ItemCount; i++)
				if (this.OptionBounds(this.Size, i).Contains(e.Location))
				{
					int index = i;
					this.Value = this.List.GetValue(this.List.GetText(i), ref index);
					this.DataGridView.InvalidateCell(this);
					return;
				}
		}
	}
}
