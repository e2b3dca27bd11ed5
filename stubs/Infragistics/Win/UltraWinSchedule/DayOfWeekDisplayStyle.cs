// Stand-in for the vendor control library (not its code): which months of a multi-month calendar show the day-of-week headers.
namespace Infragistics.Win.UltraWinSchedule
{
	public enum DayOfWeekDisplayStyle
	{
		Default = 0,
		None = 1,
		FirstRowOfMonths = 2,
		AllMonths = 3
	}
}
