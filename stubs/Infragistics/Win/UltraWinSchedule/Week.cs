// Stand-in for the vendor control library (not its code): a week of a calendar: its number in its year and its first day.
using System;
using System.Globalization;

namespace Infragistics.Win.UltraWinSchedule
{
	public class Week : Infragistics.Shared.ISelectableItem
	{
		internal Week(DateTime firstDate)
		{
			this.FirstDate = firstDate.Date;
			this.WeekNumber = CultureInfo.CurrentCulture.Calendar.GetWeekOfYear(firstDate, CalendarWeekRule.FirstDay, CultureInfo.CurrentCulture.DateTimeFormat.FirstDayOfWeek);
			this.Year = new Year(firstDate.Year);
		}

		public DateTime FirstDate { get; private set; }

		/// <summary>The week's seventh day.</summary>
		public DateTime LastDate
		{
			get { return this.FirstDate.AddDays(6); }
		}

		bool Infragistics.Shared.ISelectableItem.IsDraggable { get { return false; } }
		bool Infragistics.Shared.ISelectableItem.IsSelectable { get { return this.Enabled; } }
		bool Infragistics.Shared.ISelectableItem.IsSelected { get { return false; } }
		bool Infragistics.Shared.ISelectableItem.IsTabStop { get { return false; } }
		public int WeekNumber { get; private set; }
		public Year Year { get; private set; }
		public bool Enabled { get; set; } = true;
	}
}
