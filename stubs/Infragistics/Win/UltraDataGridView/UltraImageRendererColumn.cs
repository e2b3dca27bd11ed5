// Stand-in for the vendor control library (not its code): a data grid view column showing its cells' images.
using System.Windows.Forms;

namespace Infragistics.Win.UltraDataGridView
{
	public class UltraImageRendererColumn : UltraColumnBase
	{
		public UltraImageRendererColumn()
			: base(new DataGridViewImageCell())
		{
		}
	}
}
