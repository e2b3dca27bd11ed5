// Stand-in for the vendor control library (not its code): a data grid view column editing its cells in an option set of its value list.
namespace Infragistics.Win.UltraDataGridView
{
	/// <summary>Its cells show their value's item text from the ValueList; the text of an item typed into a cell is written back as its data value.</summary>
	public class UltraOptionSetEditorColumn : UltraColumnBase
	{
		public ValueList ValueList { get; } = new ValueList();

		public UltraOptionSetEditorColumn()
			: base(new ItemTextCell())
		{
		}

		internal override IValueList ItemList
		{
			get { return this.ValueList; }
		}
	}
}
