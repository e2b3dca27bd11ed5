// Stand-in for the vendor control library (not its code): which months of a multi-month calendar show the day-of-week headers.
namespace Infragistics.Win.UltraWinSchedule
{
	public enum DayOfWeekDisplayStyle
	{
		None = 0,
		FirstRowOfMonths = 1,
		AllMonths = 2
	}
}
