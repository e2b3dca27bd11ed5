// Stand-in for the vendor control library (not its code): a cell of the grid's filter row.
namespace Infragistics.Win.UltraWinGrid
{
	public class UltraGridFilterCell : UltraGridCell
	{
		internal UltraGridFilterCell(UltraGridRow row, UltraGridColumn column) : base(row, column)
		{
		}
	}
}
