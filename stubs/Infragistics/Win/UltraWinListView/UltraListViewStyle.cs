// Stand-in for the vendor control library (not its code): the views of the list view.
namespace Infragistics.Win.UltraWinListView
{
	// In the order the samples' style lists give them (190 casts a list's index to the style).
	public enum UltraListViewStyle
	{
		Details,
		Icons,
		List,
		Tiles,
		Thumbnails,
	}
}
