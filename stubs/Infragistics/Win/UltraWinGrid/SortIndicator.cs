// Stand-in for the vendor control library (not its code): the sort order of a grid column.
namespace Infragistics.Win.UltraWinGrid
{
	public enum SortIndicator
	{
		None,
		Ascending,
		Descending
	}
}
