// Stand-in for the vendor control library (not its code): the units of a timeline view's time interval.
namespace Infragistics.Win.UltraWinSchedule
{
	public enum TimeIntervalUnits
	{
		Minutes,
		Hours,
	}
}
