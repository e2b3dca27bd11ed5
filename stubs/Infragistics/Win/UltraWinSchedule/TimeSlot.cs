// Stand-in for the vendor control library (not its code): one time slot of a day view's day.
namespace Infragistics.Win.UltraWinSchedule
{
	public class TimeSlot
	{
		/// <summary>The slot from its start to its end, measured from its day's midnight (before it for a logical day that starts on the day before).</summary>
		internal TimeSlot(System.TimeSpan startTime, System.TimeSpan endTime)
		{
			this.FromMidnight = startTime;
			this.ToFromMidnight = endTime;
			System.DateTime date = startTime < System.TimeSpan.Zero ? System.DateTime.MinValue.AddDays(1) : System.DateTime.MinValue;
			this.StartTime = date.Add(startTime);
			this.EndTime = date.Add(endTime).AddMinutes(-1);
		}

		/// <summary>Where the slot begins and ends, from its day's midnight (negative before it, past a day after the next midnight).</summary>
		internal System.TimeSpan FromMidnight { get; private set; }
		internal System.TimeSpan ToFromMidnight { get; private set; }

		/// <summary>When the slot begins and ends: its times of day (on the first possible date; a slot ending after midnight is on the next day); the end is a minute before the next slot begins.</summary>
		public System.DateTime StartTime { get; private set; }
		public System.DateTime EndTime { get; private set; }

		/// <summary>The day view showing the slot.</summary>
		public UltraDayView DayView { get; internal set; }
	}
}
