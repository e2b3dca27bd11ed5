// Stand-in for the vendor control library (not its code): one time slot of a day view's day.
namespace Infragistics.Win.UltraWinSchedule
{
	public class TimeSlot
	{
		internal TimeSlot(System.TimeSpan startTime, System.TimeSpan endTime)
		{
			this.StartTime = startTime;
			this.EndTime = endTime;
		}

		/// <summary>When the slot begins, from the start of the day.</summary>
		public System.TimeSpan StartTime { get; private set; }
		public System.TimeSpan EndTime { get; private set; }
	}
}
