// Stand-in for the vendor control library (not its code): a day of the week of a calendar.
using System.Globalization;

namespace Infragistics.Win.UltraWinSchedule
{
	public class DayOfWeek
	{
		internal DayOfWeek(System.DayOfWeek dayOfTheWeek)
		{
			this.DayOfTheWeek = dayOfTheWeek;
			this.IsWorkDay = dayOfTheWeek != System.DayOfWeek.Saturday && dayOfTheWeek != System.DayOfWeek.Sunday;
		}

		public System.DayOfWeek DayOfTheWeek { get; private set; }

		/// <summary>The day as the framework's day of the week (what 343's VB wrapper reads it as).</summary>
		public static implicit operator System.DayOfWeek(DayOfWeek day)
		{
			return day.DayOfTheWeek;
		}
		/// <summary>The calendar the day of the week belongs to, whose views a change of Enabled redraws.</summary>
		internal UltraCalendarInfo CalendarInfo { get; set; }
		private bool enabled = true;
		public bool Enabled { get { return this.enabled; } set { this.enabled = value; if (this.CalendarInfo != null) this.CalendarInfo.OnViewChanged(); } }
		private bool visible = true;

		/// <summary>Whether the month views show the day of the week; a change lays its calendar's views out again.</summary>
		public bool Visible { get { return this.visible; } set { this.visible = value; if (this.CalendarInfo != null) this.CalendarInfo.OnViewChanged(); } }

		/// <summary>Whether the day is a working day (Monday to Friday unless set).</summary>
		public bool IsWorkDay { get; set; }

		/// <summary>When the working hours begin and end (the time of day counts): 9:00 to 17:00 unless set.</summary>
		public System.DateTime WorkDayStartTime { get; set; } = System.DateTime.MinValue.AddHours(9);
		public System.DateTime WorkDayEndTime { get; set; } = System.DateTime.MinValue.AddHours(17);

		/// <summary>The day's full name in the current culture.</summary>
		public string LongDescriptionResolved
		{
			get { return CultureInfo.CurrentCulture.DateTimeFormat.GetDayName(this.DayOfTheWeek); }
		}
	
		public override string ToString()
		{
			return this.LongDescriptionResolved;
		}
	}
}
