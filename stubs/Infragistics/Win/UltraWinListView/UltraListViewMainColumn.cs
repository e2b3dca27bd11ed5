// Stand-in for the vendor control library (not its code): the list view's main column (the item's own value).
namespace Infragistics.Win.UltraWinListView
{
	public class UltraListViewMainColumn : UltraListViewColumnBase
	{
		internal UltraListViewMainColumn(UltraListView control) : base(control, null)
		{
		}
	}
}
