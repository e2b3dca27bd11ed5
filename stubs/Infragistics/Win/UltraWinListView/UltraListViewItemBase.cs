// Stand-in for the vendor control library (not its code): the base of the list view's items and sub-items.
namespace Infragistics.Win.UltraWinListView
{
	public abstract class UltraListViewItemBase
	{
		public object Value { get; set; }
		public object Tag { get; set; }
	}
}
