// Stand-in for the vendor control library (not its code): what numbers the row selectors show.
namespace Infragistics.Win.UltraWinGrid
{
	public enum RowSelectorNumberStyle
	{
		None,
		RowIndex
	}
}
