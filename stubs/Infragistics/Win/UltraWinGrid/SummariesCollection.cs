// Stand-in for the vendor control library (not its code): the summaries defined on a band.
namespace Infragistics.Win.UltraWinGrid
{
	public class SummariesCollection
	{
		/// <summary>A plain stand-in: no summaries, so nothing lies left of them.</summary>
		public int GetLeftOfLeftMostSummary(UltraGridSummaryRow summaryRow)
		{
			return 0;
		}
	}
}
