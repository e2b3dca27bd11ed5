// Stand-in for the vendor control library (not its code): the application style roles of the list view.
namespace Infragistics.Win.UltraWinListView
{
	public enum UltraListViewApplicationStylingRole
	{
		ListViewItem,
	}
}
