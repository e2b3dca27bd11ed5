// Stand-in for the vendor control library (not its code): a column of a pivot grid.
namespace Infragistics.Win.UltraWinPivotGrid.Data
{
	public class PivotGridColumn : PivotGridAxisItemBase
	{
		internal PivotGridColumn(int index, string key) : base(index, key)
		{
		}
	}
}
