// Stand-in for the vendor control library (not its code): a data grid view column editing its cells in an option set of its value list.
namespace Infragistics.Win.UltraDataGridView
{
	public class UltraOptionSetEditorColumn : UltraColumnBase
	{
		public ValueList ValueList { get; } = new ValueList();
	}
}
