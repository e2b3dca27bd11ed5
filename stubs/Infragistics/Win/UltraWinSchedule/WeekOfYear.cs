// Stand-in for the vendor control library (not its code): a week number of every year, which can be disabled.
namespace Infragistics.Win.UltraWinSchedule
{
	public class WeekOfYear
	{
		internal WeekOfYear(int number)
		{
			this.WeekNumber = number;
		}

		public int WeekNumber { get; private set; }
		/// <summary>The calendar the week number belongs to, whose views a change of Enabled redraws.</summary>
		internal UltraCalendarInfo CalendarInfo { get; set; }
		private bool enabled = true;
		public bool Enabled { get { return this.enabled; } set { this.enabled = value; if (this.CalendarInfo != null) this.CalendarInfo.OnViewChanged(); } }
	}
}
