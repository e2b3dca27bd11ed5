// Stand-in for the vendor control library (not its code): where the column labels of a column set are shown.
namespace Infragistics.Win.UltraWinTree
{
	public enum NodeLayoutLabelStyle
	{
		Default,
		Separate,
		WithCellData,
	}
}
