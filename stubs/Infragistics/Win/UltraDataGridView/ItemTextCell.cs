// Stand-in for the vendor control library (not its code): a data grid view cell of a column whose editor picks from a list of items.
namespace Infragistics.Win.UltraDataGridView
{
	/// <summary>Shows its value's item text from its column's items; text typed into it is written back as that item's data value.</summary>
	internal class ItemTextCell : System.Windows.Forms.DataGridViewTextBoxCell
	{
		protected IValueList List
		{
			get { return this.OwningColumn is UltraColumnBase ? ((UltraColumnBase)this.OwningColumn).ItemList : null; }
		}

		protected override object GetFormattedValue(object value, int rowIndex, ref System.Windows.Forms.DataGridViewCellStyle cellStyle, System.ComponentModel.TypeConverter valueTypeConverter, System.ComponentModel.TypeConverter formattedValueTypeConverter, System.Windows.Forms.DataGridViewDataErrorContexts context)
		{
			int index = -1;
			string text = this.List == null ? null : this.List.GetText(value, ref index);
			return text ?? base.GetFormattedValue(value, rowIndex, ref cellStyle, valueTypeConverter, formattedValueTypeConverter, context);
		}

		public override object ParseFormattedValue(object formattedValue, System.Windows.Forms.DataGridViewCellStyle cellStyle, System.ComponentModel.TypeConverter formattedValueTypeConverter, System.ComponentModel.TypeConverter valueTypeConverter)
		{
			int index = -1;
			object value = this.List == null ? null : this.List.GetValue(System.Convert.ToString(formattedValue), ref index);
			return index >= 0 ? value : base.ParseFormattedValue(formattedValue, cellStyle, formattedValueTypeConverter, valueTypeConverter);
		}
	}
}
