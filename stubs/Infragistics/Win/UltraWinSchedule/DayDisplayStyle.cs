// Stand-in for the vendor control library (not its code): which days a month of a calendar shows.
namespace Infragistics.Win.UltraWinSchedule
{
	public enum DayDisplayStyle
	{
		None = 0,
		AllDays = 1,
		WorkDaysOnly = 2
	}
}
