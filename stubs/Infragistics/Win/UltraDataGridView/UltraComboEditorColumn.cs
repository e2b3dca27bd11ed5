// Stand-in for the vendor control library (not its code): a data grid view column editing its cells in a combo editor of its value list.
namespace Infragistics.Win.UltraDataGridView
{
	/// <summary>Its cells show their value's item text from the ValueList; an item picked from a cell's list (or its text typed) is written back as that item's data value.</summary>
	public class UltraComboEditorColumn : UltraColumnBase
	{
		public ValueList ValueList { get; } = new ValueList();

		public UltraComboEditorColumn()
			: base(new ItemComboCell())
		{
		}

		internal override IValueList ItemList
		{
			get { return this.ValueList; }
		}
	}
}
