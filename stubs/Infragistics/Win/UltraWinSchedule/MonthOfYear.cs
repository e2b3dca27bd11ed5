// Stand-in for the vendor control library (not its code): a month of every year (March of each year), which can be disabled.
namespace Infragistics.Win.UltraWinSchedule
{
	public class MonthOfYear
	{
		internal MonthOfYear(int number)
		{
			this.MonthNumber = number;
		}

		public int MonthNumber { get; private set; }
		/// <summary>The calendar the month of the year belongs to, whose views a change of Enabled redraws.</summary>
		internal UltraCalendarInfo CalendarInfo { get; set; }
		private bool enabled = true;
		public bool Enabled { get { return this.enabled; } set { this.enabled = value; if (this.CalendarInfo != null) this.CalendarInfo.OnViewChanged(); } }
	}
}
