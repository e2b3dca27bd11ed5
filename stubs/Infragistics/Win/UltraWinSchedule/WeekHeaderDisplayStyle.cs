// Stand-in for the vendor control library (not its code): which weeks of a month view show a week header.
namespace Infragistics.Win.UltraWinSchedule
{
	public enum WeekHeaderDisplayStyle
	{
		None,
		AllWeeks,
		AbbreviatedName,
		MonthAndWeekNumber,
	}
}
