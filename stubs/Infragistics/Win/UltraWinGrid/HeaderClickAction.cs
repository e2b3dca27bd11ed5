// Stand-in for the vendor control library (not its code): what a click on a column header does.
namespace Infragistics.Win.UltraWinGrid
{
	public enum HeaderClickAction
	{
		Default,
		Select,
		SortSingle,
		SortMulti,
		ExternalSortSingle,
		ExternalSortMulti,
	}
}
