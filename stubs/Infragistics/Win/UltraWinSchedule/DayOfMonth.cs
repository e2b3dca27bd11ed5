// Stand-in for the vendor control library (not its code): a day number of every month (the 5th of each month), which can be disabled.
namespace Infragistics.Win.UltraWinSchedule
{
	public class DayOfMonth
	{
		internal DayOfMonth(int number)
		{
			this.DayNumber = number;
		}

		public int DayNumber { get; private set; }
		/// <summary>The calendar the day number belongs to, whose views a change of Enabled redraws.</summary>
		internal UltraCalendarInfo CalendarInfo { get; set; }
		private bool enabled = true;
		public bool Enabled { get { return this.enabled; } set { this.enabled = value; if (this.CalendarInfo != null) this.CalendarInfo.OnViewChanged(); } }
	}
}
