// Stand-in for the vendor control library (not its code): how many items of the list view can be selected.
namespace Infragistics.Win.UltraWinListView
{
	public enum SelectionType
	{
		Default,
		Extended,
	}
}
