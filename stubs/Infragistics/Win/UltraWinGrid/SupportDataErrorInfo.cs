// Stand-in for the vendor control library (not its code): which data errors (row, cell) the grid shows.
namespace Infragistics.Win.UltraWinGrid
{
	public enum SupportDataErrorInfo
	{
		None,
		RowsOnly,
		CellsOnly,
		RowsAndCells
	}
}
