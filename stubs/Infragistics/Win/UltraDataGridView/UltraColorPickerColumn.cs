// Stand-in for the vendor control library (not its code): a data grid view column editing its cells in a color picker.
namespace Infragistics.Win.UltraDataGridView
{
	public class UltraColorPickerColumn : UltraColumnBase
	{
	}
}
