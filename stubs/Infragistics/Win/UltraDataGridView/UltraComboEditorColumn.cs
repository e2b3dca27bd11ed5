// Stand-in for the vendor control library (not its code): a data grid view column editing its cells in a combo editor of its value list.
namespace Infragistics.Win.UltraDataGridView
{
	public class UltraComboEditorColumn : UltraColumnBase
	{
		public ValueList ValueList { get; } = new ValueList();
	}
}
