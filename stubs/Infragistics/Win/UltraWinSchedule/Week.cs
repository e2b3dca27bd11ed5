// Stand-in for the vendor control library (not its code): a week of a calendar: its number in its year and its first day.
using System;
using System.Globalization;

namespace Infragistics.Win.UltraWinSchedule
{
	public class Week
	{
		internal Week(DateTime firstDate)
		{
			this.FirstDate = firstDate.Date;
			this.WeekNumber = CultureInfo.CurrentCulture.Calendar.GetWeekOfYear(firstDate, CalendarWeekRule.FirstDay, CultureInfo.CurrentCulture.DateTimeFormat.FirstDayOfWeek);
			this.Year = new Year(firstDate.Year);
		}

		public DateTime FirstDate { get; private set; }
		public int WeekNumber { get; private set; }
		public Year Year { get; private set; }
		public bool Enabled { get; set; } = true;
	}
}
