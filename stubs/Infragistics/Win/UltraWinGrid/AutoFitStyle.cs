// Stand-in for the vendor control library (not its code): how the grid fits its columns to its width.
namespace Infragistics.Win.UltraWinGrid
{
	public enum AutoFitStyle
	{
		None,
		ResizeAllColumns,
		ExtendLastColumn,
	}
}
