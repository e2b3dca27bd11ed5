// Stand-in for the vendor control library (not its code): what a click on a pivot grid cell does.
namespace Infragistics.Win.UltraWinPivotGrid
{
	public enum CellClickAction
	{
		SelectCell,
	}
}
