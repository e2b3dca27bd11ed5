// Stand-in for the vendor control library (not its code): a day of every year (14 March of each year), which can be disabled.
namespace Infragistics.Win.UltraWinSchedule
{
	public class DayOfYear
	{
		internal DayOfYear(int month, int day)
		{
			this.Month = month;
			this.Day = day;
		}

		public int Month { get; private set; }
		public int Day { get; private set; }
		/// <summary>The calendar the day of the year belongs to, whose views a change of Enabled redraws.</summary>
		internal UltraCalendarInfo CalendarInfo { get; set; }
		private bool enabled = true;
		public bool Enabled { get { return this.enabled; } set { this.enabled = value; if (this.CalendarInfo != null) this.CalendarInfo.OnViewChanged(); } }
	}
}
