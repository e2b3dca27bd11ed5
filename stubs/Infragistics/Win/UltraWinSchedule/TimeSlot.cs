// Stand-in for the vendor control library (not its code): one time slot of a day view's day.
namespace Infragistics.Win.UltraWinSchedule
{
	public class TimeSlot
	{
		internal TimeSlot(System.TimeSpan startTime, System.TimeSpan endTime)
		{
			this.StartTime = System.DateTime.MinValue.Add(startTime);
			this.EndTime = System.DateTime.MinValue.Add(endTime);
		}

		/// <summary>When the slot begins: its time of day (on the first possible date; a slot ending at midnight ends on the next day).</summary>
		public System.DateTime StartTime { get; private set; }
		public System.DateTime EndTime { get; private set; }

		/// <summary>The day view showing the slot.</summary>
		public UltraDayView DayView { get; internal set; }
	}
}
