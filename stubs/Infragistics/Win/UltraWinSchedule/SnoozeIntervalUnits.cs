// Stand-in for the vendor control library (not its code): the units of a reminder's snooze interval.
namespace Infragistics.Win.UltraWinSchedule
{
	public enum SnoozeIntervalUnits
	{
		Minutes,
		Hours,
		Days,
		Weeks
	}
}
