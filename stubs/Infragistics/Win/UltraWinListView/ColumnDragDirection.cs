// Stand-in for the vendor control library (not its code): which side of the drop target a dragged column goes to.
namespace Infragistics.Win.UltraWinListView
{
	public enum ColumnDragDirection
	{
		None,
		Before,
		After,
	}
}
