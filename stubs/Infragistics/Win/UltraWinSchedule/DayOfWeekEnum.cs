// Stand-in for the vendor control library (not its code): the days of the week (same values as System.DayOfWeek).
namespace Infragistics.Win.UltraWinSchedule
{
	public enum DayOfWeekEnum
	{
		Sunday,
		Monday,
		Tuesday,
		Wednesday,
		Thursday,
		Friday,
		Saturday
	}
}
