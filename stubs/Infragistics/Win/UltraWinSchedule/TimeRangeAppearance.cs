// Stand-in for the vendor control library (not its code): the appearance of the time slots in a time range.
namespace Infragistics.Win.UltraWinSchedule
{
	public class TimeRangeAppearance
	{
		public TimeRangeAppearance(TimeRange timeRange, AppearanceBase appearance)
		{
			this.TimeRange = timeRange;
			this.Appearance = appearance ?? new Infragistics.Win.Appearance();
		}

		public TimeRange TimeRange { get; private set; }
		public AppearanceBase Appearance { get; set; }
	}
}
