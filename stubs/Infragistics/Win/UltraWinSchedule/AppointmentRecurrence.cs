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

		public AppointmentRecurrenceVariances Variances { get; } = new AppointmentRecurrenceVariances();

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
