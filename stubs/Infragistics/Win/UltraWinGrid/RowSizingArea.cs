// Stand-in for the vendor control library (not its code): where a row can be sized with the mouse.
namespace Infragistics.Win.UltraWinGrid
{
	public enum RowSizingArea
	{
		Default,
		RowSelectorsOnly,
		RowBordersOnly,
		EntireRow
	}
}
