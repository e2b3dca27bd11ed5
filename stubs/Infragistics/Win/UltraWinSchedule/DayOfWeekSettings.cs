// Stand-in for the vendor control library (not its code): an owner's time slot settings for one day of the week: also its work day's start and end.
using System;

namespace Infragistics.Win.UltraWinSchedule
{
	public class DayOfWeekSettings : OwnerTimeSlotSettings
	{
		public DayOfWeekSettings(System.DayOfWeek dayOfTheWeek)
		{
			this.DayOfTheWeek = new DayOfWeek(dayOfTheWeek);
		}

		/// <summary>The day of the week the settings are for.</summary>
		public DayOfWeek DayOfTheWeek { get; private set; }
		/// <summary>The start of the work day (its time of day counts).</summary>
		public DateTime WorkDayStartTime { get; set; } = DateTime.MinValue.AddHours(8);
		/// <summary>The end of the work day (its time of day counts).</summary>
		public DateTime WorkDayEndTime { get; set; } = DateTime.MinValue.AddHours(17);
	}
}
