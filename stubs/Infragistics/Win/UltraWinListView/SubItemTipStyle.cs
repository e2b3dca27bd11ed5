// Stand-in for the vendor control library (not its code): when the list view shows a tip for a sub-item.
namespace Infragistics.Win.UltraWinListView
{
	public enum SubItemTipStyle
	{
		Default,
		Hide,
		ShowIfNeeded,
	}
}
