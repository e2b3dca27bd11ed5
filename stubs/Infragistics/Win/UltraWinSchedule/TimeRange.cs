// Stand-in for the vendor control library (not its code): a range of times of day (start and end as time spans from midnight).
using System;

namespace Infragistics.Win.UltraWinSchedule
{
	public class TimeRange
	{
		public TimeRange(TimeSpan startTime, TimeSpan endTime)
		{
			this.StartTime = startTime;
			this.EndTime = endTime;
		}

		public TimeSpan StartTime { get; set; }
		public TimeSpan EndTime { get; set; }

		public TimeRange Clone()
		{
			return new TimeRange(this.StartTime, this.EndTime);
		}

		public override bool Equals(object obj)
		{
			TimeRange other = obj as TimeRange;
			return other != null && other.StartTime == this.StartTime && other.EndTime == this.EndTime;
		}

		public override int GetHashCode()
		{
			return this.StartTime.GetHashCode() ^ this.EndTime.GetHashCode();
		}

		public override string ToString()
		{
			return this.ToString(false);
		}

		/// <summary>"start - end"; with useShortTimeFormat the times in the culture's short time format, else as time spans.</summary>
		public string ToString(bool useShortTimeFormat)
		{
			if (!useShortTimeFormat)
				return this.StartTime + " - " + this.EndTime;
			return DateTime.Today.Add(this.StartTime).ToShortTimeString() + " - " + DateTime.Today.Add(this.EndTime).ToShortTimeString();
		}
	}
}
