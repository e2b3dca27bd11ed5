// Stand-in for the vendor control library (not its code): how group-by rows show their summaries.
namespace Infragistics.Win.UltraWinGrid
{
	public enum GroupBySummaryDisplayStyle
	{
		Default,
		Text,
		SummaryCells,
		SummaryCellsAlwaysBelowDescription
	}
}
