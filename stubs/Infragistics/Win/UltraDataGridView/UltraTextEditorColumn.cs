// Stand-in for the vendor control library (not its code): a data grid view column editing its cells in a text editor.
namespace Infragistics.Win.UltraDataGridView
{
	public class UltraTextEditorColumn : UltraColumnBase
	{
	}
}
