// Stand-in for the vendor control library (not its code): the working hours, time range appearances and work day setting of a day.
namespace Infragistics.Win.UltraWinSchedule
{
	public class TimeSlotSettings
	{
		public TimeRangesCollection WorkingHours { get; } = new TimeRangesCollection();
		public TimeRangeAppearancesCollection TimeRangeAppearances { get; } = new TimeRangeAppearancesCollection();
		public DefaultableBoolean IsWorkDay { get; set; }
	}
}
