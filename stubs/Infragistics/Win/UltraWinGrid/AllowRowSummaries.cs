// Stand-in for the vendor control library (not its code): whether the user can add summaries to a band's columns.
namespace Infragistics.Win.UltraWinGrid
{
	public enum AllowRowSummaries
	{
		Default,
		True,
		False,
		BasedOnDataType,
		SingleSummary,
		SingleSummaryBasedOnDataType
	}
}
