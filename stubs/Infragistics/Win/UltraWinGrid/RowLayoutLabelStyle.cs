// Stand-in for the vendor control library (not its code): where a row layout shows the column labels.
namespace Infragistics.Win.UltraWinGrid
{
	public enum RowLayoutLabelStyle
	{
		Separate,
		None,
		WithCellData
	}
}
