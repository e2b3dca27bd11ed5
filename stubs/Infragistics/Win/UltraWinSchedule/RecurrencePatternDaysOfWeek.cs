// Stand-in for the vendor control library (not its code): the days of the week a recurrence falls on (flags, Sunday the lowest bit).
namespace Infragistics.Win.UltraWinSchedule
{
	[System.Flags]
	public enum RecurrencePatternDaysOfWeek
	{
		None = 0,
		Sunday = 1,
		Monday = 2,
		Tuesday = 4,
		Wednesday = 8,
		Thursday = 16,
		Friday = 32,
		Saturday = 64
	}
}
