// Stand-in for the vendor control library (not its code): how an appointment recurs (kept as set; the stand-in computes no occurrences).
namespace Infragistics.Win.UltraWinSchedule
{
	public class AppointmentRecurrence
	{
		/// <summary>The text that describes the pattern.</summary>
		public string Description { get; set; }
		public RecurrencePatternFrequency PatternFrequency { get; set; }
		public RecurrenceRangeLimit RangeLimit { get; set; }
		public int RangeMaxOccurrences { get; set; }
		public System.DateTime RangeStartDate { get; set; }
		public System.DateTime RangeEndDate { get; set; }
		public System.TimeSpan OccurrenceStartTime { get; set; }
		public System.TimeSpan OccurrenceDuration { get; set; }
		public int PatternInterval { get; set; } = 1;
		public int PatternDayOfMonth { get; set; }
		public int PatternMonthOfYear { get; set; }
		public RecurrencePatternDaysOfWeek PatternDaysOfWeek { get; set; }
		public RecurrencePatternOccurrenceOfDayInMonth PatternOccurrenceOfDayInMonth { get; set; }
		public RecurrencePatternType PatternType { get; set; }

		public AppointmentRecurrenceVariances Variances { get; } = new AppointmentRecurrenceVariances();

		/// <summary>Starts a pattern for the appointment (the stand-in keeps no pattern dates, so nothing is taken from it).</summary>
		public void InitializeFromAppointment(Appointment appointment)
		{
		}

		/// <summary>Takes the pattern of the source (its description).</summary>
		public void InitializeFrom(AppointmentRecurrence source, bool copyVariances)
		{
			if (source == null)
				return;
			this.Description = source.Description;
			if (copyVariances)
			{
				this.Variances.Clear();
				foreach (Appointment variance in source.Variances)
					this.Variances.Add(variance);
			}
		}
	}
}
