// Stand-in for the vendor control library (not its code): a data grid view column editing its cells in a check editor.
namespace Infragistics.Win.UltraDataGridView
{
	/// <summary>Its cells are check boxes: a click checks or unchecks the cell's value.</summary>
	public class UltraCheckEditorColumn : UltraColumnBase
	{
		public UltraCheckEditorColumn()
			: base(new System.Windows.Forms.DataGridViewCheckBoxCell())
		{
		}
	}
}
