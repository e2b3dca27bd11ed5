// Stand-in for the vendor control library (not its code): an interval of days, weeks, months or years in a timeline view's header.
namespace Infragistics.Win.UltraWinSchedule
{
	public class DateInterval : DateTimeInterval
	{
		public DateInterval()
		{
		}

		public DateInterval(int interval, DateIntervalUnits intervalUnits)
		{
			this.Interval = interval;
			this.IntervalUnits = intervalUnits;
		}

		public int Interval { get; set; }
		public DateIntervalUnits IntervalUnits { get; set; }
	}
}
