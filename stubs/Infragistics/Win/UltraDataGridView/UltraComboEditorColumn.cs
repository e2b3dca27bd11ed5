// Stand-in for the vendor control library (not its code): a data grid view column editing its cells in a combo editor of its value list.
namespace Infragistics.Win.UltraDataGridView
{
	/// <summary>Its cells show their value's item text from the ValueList; text typed into a cell is written back as that item's data value.</summary>
	public class UltraComboEditorColumn : UltraColumnBase
	{
		public ValueList ValueList { get; } = new ValueList();

		public UltraComboEditorColumn()
			: base(new ItemTextCell())
		{
		}

		private sealed class ItemTextCell : System.Windows.Forms.DataGridViewTextBoxCell
		{
			private ValueList List
			{
				get { return this.OwningColumn is UltraComboEditorColumn ? ((UltraComboEditorColumn)this.OwningColumn).ValueList : null; }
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
}
