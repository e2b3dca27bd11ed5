// Stand-in for the vendor control library (not its code): layout facts the grid gives its designers and exporters.
namespace Infragistics.Win.UltraWinGrid.Design
{
	public interface IGridDesignInfo
	{
		/// <summary>The height of the summary at that index for a row-layout item.</summary>
		int GetSummaryHeight(object layoutItem, int summaryIndex);
	}
}
