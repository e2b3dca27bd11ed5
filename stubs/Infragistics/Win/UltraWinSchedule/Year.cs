// Stand-in for the vendor control library (not its code): a year of a calendar.
namespace Infragistics.Win.UltraWinSchedule
{
	public class Year
	{
		internal Year(int yearNumber)
		{
			this.YearNumber = yearNumber;
		}

		public int YearNumber { get; private set; }
		/// <summary>The calendar the year belongs to, whose views a change of Enabled redraws.</summary>
		internal UltraCalendarInfo CalendarInfo { get; set; }
		private bool enabled = true;
		public bool Enabled { get { return this.enabled; } set { this.enabled = value; if (this.CalendarInfo != null) this.CalendarInfo.OnViewChanged(); } }
	}
}
