// Stand-in for the vendor control library (not its code): a data grid view column editing its cells in an option set of its value list.
namespace Infragistics.Win.UltraDataGridView
{
	/// <summary>Its cells show an option button for each item of the ValueList, the item of their value checked; a click on an option writes its item's data value back.</summary>
	public class UltraOptionSetEditorColumn : UltraColumnBase
	{
		public ValueList ValueList { get; } = new ValueList();

		public UltraOptionSetEditorColumn()
			: base(new OptionSetCell())
		{
		}

		internal override IValueList ItemList
		{
			get { return this.ValueList; }
		}
	}
}
