// Stand-in for the vendor control library (not its code): what a list view column sizes itself to.
namespace Infragistics.Win.UltraWinListView
{
	public enum ColumnAutoSizeMode
	{
		Default,
		None,
		AllItemsAndHeader,
		VisibleItemsAndHeader,
		Header = 4,
		VisibleRows = 8,
		AllRowsInView = 16,
		AllItems = 32,
		VisibleItems = 64,
	}
}
