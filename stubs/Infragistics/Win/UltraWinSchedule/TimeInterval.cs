// Stand-in for the vendor control library (not its code): an interval of minutes or hours in a timeline view's header.
namespace Infragistics.Win.UltraWinSchedule
{
	public class TimeInterval : DateTimeInterval
	{
		public TimeInterval()
		{
		}

		public TimeInterval(int interval, TimeIntervalUnits intervalUnits)
		{
			this.Interval = interval;
			this.IntervalUnits = intervalUnits;
		}

		public int Interval { get; set; }
		public TimeIntervalUnits IntervalUnits { get; set; }
	}
}
