// Stand-in for the vendor control library (not its code): a month of a calendar.
namespace Infragistics.Win.UltraWinSchedule
{
	public class Month
	{
		internal Month(int yearNumber, int monthNumber)
		{
			this.Year = new Year(yearNumber);
			this.MonthNumber = monthNumber;
		}

		public int MonthNumber { get; private set; }
		public Year Year { get; private set; }
		/// <summary>The calendar the month belongs to, whose views a change of Enabled redraws.</summary>
		internal UltraCalendarInfo CalendarInfo { get; set; }
		private bool enabled = true;
		public bool Enabled { get { return this.enabled; } set { this.enabled = value; if (this.CalendarInfo != null) this.CalendarInfo.OnViewChanged(); } }
	}
}
