// Stand-in for the vendor control library (not its code): identifies the properties of the schedule components.
namespace Infragistics.Win.UltraWinSchedule
{
	public enum PropertyIds
	{
		ActiveDayAppearance,
		AlternateMonthAppearance,
		AlternateMonthDayAppearance,
		AlternateMonthHeaderAppearance,
		DayAppearance,
		DayOfWeekHeaderAppearance,
		DayWithActivityAppearance,
		MonthAppearance,
		MonthDayAppearance,
		MonthHeaderAppearance,
		SelectedDayAppearance,
		TodayAppearance,
		TrailingDayAppearance,
		WeekAppearance,
		WeekHeaderAppearance,
		RecurringDateSettings,
		Recurrence,
		Owners,
		AlternateSelectedDateRanges,
		Index,
		Visible
	}
}
