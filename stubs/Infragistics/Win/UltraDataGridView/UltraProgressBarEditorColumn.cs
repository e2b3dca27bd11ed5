// Stand-in for the vendor control library (not its code): a data grid view column showing its cells as progress bars.
namespace Infragistics.Win.UltraDataGridView
{
	public class UltraProgressBarEditorColumn : UltraColumnBase
	{
		public UltraProgressBarEditorColumn()
			: base(new ProgressBarCell())
		{
		}

		public int Minimum { get; set; }
		public int Maximum { get; set; }
	}
}
