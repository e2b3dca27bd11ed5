// Stand-in for the vendor control library (not its code): the sort order of a list view column.
namespace Infragistics.Win.UltraWinListView
{
	public enum Sorting
	{
		None,
		Ascending,
		Descending,
	}
}
