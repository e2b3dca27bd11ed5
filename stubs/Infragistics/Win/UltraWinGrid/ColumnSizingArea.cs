// Stand-in for the vendor control library (not its code): where a column can be sized with the mouse.
namespace Infragistics.Win.UltraWinGrid
{
	public enum ColumnSizingArea
	{
		Default,
		HeadersOnly,
		CellsOnly,
		EntireColumn
	}
}
