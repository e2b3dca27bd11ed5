// Stand-in for the vendor control library (not its code): a month of a calendar.
namespace Infragistics.Win.UltraWinSchedule
{
	public class Month
	{
		internal Month(int yearNumber, int monthNumber)
		{
			this.year = new Year(yearNumber);
			this.MonthNumber = monthNumber;
		}

		public int MonthNumber { get; private set; }
		private readonly Year year;

		/// <summary>The month's year: its calendar's (whose Enabled its days follow), else its own.</summary>
		public Year Year { get { return this.CalendarInfo != null ? this.CalendarInfo.GetYear(this.year.YearNumber) : this.year; } }
		/// <summary>The calendar the month belongs to, whose views a change of Enabled redraws.</summary>
		internal UltraCalendarInfo CalendarInfo { get; set; }
		private bool enabled = true;
		public bool Enabled { get { return this.enabled; } set { this.enabled = value; if (this.CalendarInfo != null) this.CalendarInfo.OnViewChanged(); } }
	}
}
