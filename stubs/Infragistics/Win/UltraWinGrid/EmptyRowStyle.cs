// Stand-in for the vendor control library (not its code): how the grid draws the empty rows that fill the space below its rows.
namespace Infragistics.Win.UltraWinGrid
{
	public enum EmptyRowStyle
	{
		AlignWithDataRows,
		ExtendFirstCell,
		ExtendRowSelector,
		HideRowSelector,
		PrefixWithEmptyCell
	}
}
