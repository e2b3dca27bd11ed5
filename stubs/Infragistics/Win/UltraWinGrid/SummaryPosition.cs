// Stand-in for the vendor control library (not its code): where a summary is shown.
namespace Infragistics.Win.UltraWinGrid
{
	public enum SummaryPosition
	{
		UseSummaryPositionColumn,
		Left,
		Center,
		Right,
		UseSummaryPositionColumnSettings
	}
}
