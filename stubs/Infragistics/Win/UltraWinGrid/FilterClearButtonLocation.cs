// Stand-in for the vendor control library (not its code): where the filter row shows its clear buttons.
namespace Infragistics.Win.UltraWinGrid
{
	public enum FilterClearButtonLocation
	{
		Default,
		Row,
		Cell,
		RowAndCell,
		Hidden,
	}
}
