// Stand-in for the vendor control library (not its code): which rows column auto sizing looks at.
namespace Infragistics.Win.UltraWinGrid
{
	public enum PerformAutoSizeType
	{
		None,
		VisibleRows,
		AllRowsInBand,
	}
}
