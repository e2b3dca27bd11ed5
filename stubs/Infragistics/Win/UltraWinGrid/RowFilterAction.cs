// Stand-in for the vendor control library (not its code): what the grid does with rows a filter leaves out.
namespace Infragistics.Win.UltraWinGrid
{
	public enum RowFilterAction
	{
		Default,
		AppearancesOnly,
		DisableFilteredOutRows,
		HideFilteredOutRows,
		FilterCells,
		RowsAndCells,
	}
}
