// Stand-in for the vendor control library (not its code): a data grid view cell of a combo column, whose button drops down the column's items.
using System;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.UltraDataGridView
{
	/// <summary>Shows its value's item text beside a drop-down button; a click on the button opens the list of its column's items, and the item picked is written back as its data value.</summary>
	internal class ItemComboCell : ItemTextCell
	{
		public override Type EditType
		{
			get { return typeof(DataGridViewComboBoxEditingControl); }
		}

		/// <summary>The editing combo lists the items' texts, the cell's own selected.</summary>
		public override void InitializeEditingControl(int rowIndex, object initialFormattedValue, DataGridViewCellStyle dataGridViewCellStyle)
		{
			ComboBox combo = (ComboBox)this.DataGridView.EditingControl;
			combo.DropDownStyle = ComboBoxStyle.DropDownList;
			combo.Items.Clear();
			// The list is as wide as its longest item (a time zone's name is wider than its cell).
			combo.DropDownWidth = this.OwningColumn.Width;
			for (int i = 0; this.List != null && i < this.List.ItemCount; i++)
			{
				combo.Items.Add(this.List.GetText(i));
				combo.DropDownWidth = Math.Max(combo.DropDownWidth, TextRenderer.MeasureText(this.List.GetText(i), dataGridViewCellStyle.Font).Width + SystemInformation.VerticalScrollBarWidth + 4);
			}
			combo.SelectedItem = initialFormattedValue;
		}

		internal static Rectangle ButtonBounds(Rectangle cell)
		{
			int width = SystemInformation.VerticalScrollBarWidth;
			return new Rectangle(cell.Right - width - 1, cell.Y + 1, width, cell.Height - 3);
		}

		protected override void Paint(Graphics graphics, Rectangle clipBounds, Rectangle cellBounds, int rowIndex, DataGridViewElementStates cellState, object value, object formattedValue, string errorText, DataGridViewCellStyle cellStyle, DataGridViewAdvancedBorderStyle advancedBorderStyle, DataGridViewPaintParts paintParts)
		{
			base.Paint(graphics, clipBounds, cellBounds, rowIndex, cellState, value, formattedValue, errorText, cellStyle, advancedBorderStyle, paintParts);
			ControlPaint.DrawComboButton(graphics, ButtonBounds(cellBounds), ButtonState.Normal);
		}

		/// <summary>A click on the button edits the cell with its list dropped down.</summary>
		protected override void OnMouseClick(DataGridViewCellMouseEventArgs e)
		{
			base.OnMouseClick(e);
			if (e.Button == MouseButtons.Left && ButtonBounds(new Rectangle(Point.Empty, this.Size)).Contains(e.Location) && (this.IsInEditMode || this.DataGridView.BeginEdit(false)))
				((ComboBox)this.DataGridView.EditingControl).DroppedDown = true;
		}
	}
}
