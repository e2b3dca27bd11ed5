// Stand-in for the vendor control library (not its code): what a click on a cell does.
namespace Infragistics.Win.UltraWinGrid
{
	public enum CellClickAction
	{
		Default,
		Edit,
		RowSelect,
		CellSelect,
		EditAndSelectText,
	}
}
