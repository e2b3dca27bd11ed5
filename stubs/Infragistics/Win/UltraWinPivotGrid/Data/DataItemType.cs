// Stand-in for the vendor control library (not its code): the kinds of pivot grid data item.
namespace Infragistics.Win.UltraWinPivotGrid.Data
{
	public enum DataItemType
	{
		Row,
		Column,
		Cell,
	}
}
