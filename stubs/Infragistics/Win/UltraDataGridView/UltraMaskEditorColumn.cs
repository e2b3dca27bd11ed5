// Stand-in for the vendor control library (not its code): a data grid view column editing its cells in a masked editor.
namespace Infragistics.Win.UltraDataGridView
{
	public class UltraMaskEditorColumn : UltraColumnBase
	{
		public string MaskInput { get; set; }
	}
}
