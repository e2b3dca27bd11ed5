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
		/// <summary>The calendar the week was had from: its WeekRule and first day of the week number the weeks.</summary>
		internal UltraCalendarInfo CalendarInfo { get; set; }

		/// <summary>The week's number in its year, by the calendar's week rule and first day of the week (else the culture's first day, counting from January 1);
		/// taken from the day that decides the week's year under the rule: its last (FirstDay), fourth (FirstFourDayWeek) or first (FirstFullWeek).</summary>
		public int WeekNumber
		{
			get
			{
				CalendarWeekRule rule = this.CalendarInfo == null ? CalendarWeekRule.FirstDay : this.CalendarInfo.WeekRule;
				DateTime day = this.FirstDate.AddDays(rule == CalendarWeekRule.FirstDay ? 6 : rule == CalendarWeekRule.FirstFourDayWeek ? 3 : 0);
				return this.CalendarInfo == null
					? CultureInfo.CurrentCulture.Calendar.GetWeekOfYear(day, rule, CultureInfo.CurrentCulture.DateTimeFormat.FirstDayOfWeek)
					: CultureInfo.CurrentCulture.Calendar.GetWeekOfYear(day, rule, this.CalendarInfo.FirstDayOfWeekResolved);
			}
		}
		public Year Year { get; private set; }
		private bool enabled = true;

		/// <summary>Whether the week's days may be selected; a change redraws its calendar's views.</summary>
		public bool Enabled { get { return this.enabled; } set { this.enabled = value; if (this.CalendarInfo != null) this.CalendarInfo.OnViewChanged(); } }
	}
}
