// Stand-in for the vendor control library (not its code): the sort order of a tree's nodes by a column.
namespace Infragistics.Win.UltraWinTree
{
	public enum SortType
	{
		Default,
		None,
		Ascending,
		Descending,
	}
}
