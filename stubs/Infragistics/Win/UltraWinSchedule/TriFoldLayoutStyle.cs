// Stand-in for the vendor control library (not its code): which views the three sections of the tri-fold print style show.
namespace Infragistics.Win.UltraWinSchedule
{
	public enum TriFoldLayoutStyle
	{
		Custom,
		ThreeDayViewWeekViewMonthView
	}
}
