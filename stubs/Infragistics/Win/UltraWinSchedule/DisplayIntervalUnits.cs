// Stand-in for the vendor control library (not its code): the units of a reminder interval.
namespace Infragistics.Win.UltraWinSchedule
{
	public enum DisplayIntervalUnits
	{
		Minutes = 0,
		Hours = 1,
		Days = 2,
		Weeks = 3,
	}
}
