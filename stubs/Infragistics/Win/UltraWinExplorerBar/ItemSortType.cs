// Stand-in for the vendor control library (not its code): how a group sorts its items.
namespace Infragistics.Win.UltraWinExplorerBar
{
	public enum ItemSortType
	{
		Default,
		None,
		Ascending,
		Descending
	}
}
