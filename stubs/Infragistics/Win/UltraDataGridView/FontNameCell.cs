// Stand-in for the vendor control library (not its code): a data grid view cell of a font name column, whose button drops down the machine's font names.
using System;
using System.Windows.Forms;

namespace Infragistics.Win.UltraDataGridView
{
	/// <summary>Edited in a combo of its column's font names that also takes typing (a name typed into the cell replaces its own); a name that is not in the list is refused: the cell keeps its value and the edit ends.</summary>
	internal class FontNameCell : ItemComboCell
	{
		public override void InitializeEditingControl(int rowIndex, object initialFormattedValue, DataGridViewCellStyle dataGridViewCellStyle)
		{
			base.InitializeEditingControl(rowIndex, initialFormattedValue, dataGridViewCellStyle);
			ComboBox combo = (ComboBox)this.DataGridView.EditingControl;
			combo.DropDownStyle = ComboBoxStyle.DropDown;
			combo.Text = Convert.ToString(initialFormattedValue);
			combo.SelectAll();
		}

		public override object ParseFormattedValue(object formattedValue, DataGridViewCellStyle cellStyle, System.ComponentModel.TypeConverter formattedValueTypeConverter, System.ComponentModel.TypeConverter valueTypeConverter)
		{
			int index = -1;
			this.List.GetValue(Convert.ToString(formattedValue), ref index);
			return index >= 0 ? base.ParseFormattedValue(formattedValue, cellStyle, formattedValueTypeConverter, valueTypeConverter) : this.Value;
		}
	}
}
