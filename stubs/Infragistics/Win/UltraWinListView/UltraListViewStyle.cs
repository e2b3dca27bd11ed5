// Stand-in for the vendor control library (not its code): the views of the list view.
namespace Infragistics.Win.UltraWinListView
{
	public enum UltraListViewStyle
	{
		Icons,
		List,
		Details,
		Tiles,
		Thumbnails,
	}
}
