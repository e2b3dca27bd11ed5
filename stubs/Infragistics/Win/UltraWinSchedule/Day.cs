// Stand-in for the vendor control library (not its code): a day of a calendar.
using System;

namespace Infragistics.Win.UltraWinSchedule
{
	public class Day : Infragistics.Shared.ISelectableItem
	{
		internal Day(DateTime date)
		{
			this.Date = date.Date;
		}

		public DateTime Date { get; private set; }

		/// <summary>The calendar the day belongs to, when it was had from one (its day of the week, week and month then come from it).</summary>
		internal UltraCalendarInfo CalendarInfo { get; set; }

		private bool enabled = true;

		/// <summary>Whether the user may select the day; a change redraws the calendar's views.</summary>
		public bool Enabled
		{
			get { return this.enabled; }
			set
			{
				this.enabled = value;
				if (this.CalendarInfo != null)
					this.CalendarInfo.OnViewChanged();
			}
		}

		/// <summary>Whether the day is enabled, within its calendar's MinDate..MaxDate, and its day of the week, day of the month, day of the year, week,
		/// week of the year, month, month of the year and year are enabled in its calendar (the views grey the others and do not select them).</summary>
		internal bool EnabledResolved
		{
			get
			{
				UltraCalendarInfo info = this.CalendarInfo;
				if (info == null)
					return this.Enabled;
				Week week = this.Week;
				return this.Enabled && this.Date >= info.MinDate.Date && this.Date <= info.MaxDate.Date && this.DayOfWeek.Enabled && info.DaysOfMonth[this.Date.Day].Enabled
					&& info.DaysOfYear[this.Date.Month, this.Date.Day].Enabled && week.Enabled && info.WeeksOfYear[week.WeekNumber].Enabled && this.Month.Enabled
					&& info.MonthsOfYear[this.Date.Month].Enabled && info.GetYear(this.Date.Year).Enabled;
			}
		}

		private bool selected;

		/// <summary>Whether the day is selected (its calendar's selected date ranges hold it): selecting it adds it to them, which raises the calendar's AfterSelectedDateRangeChange.</summary>
		public bool Selected
		{
			get { return this.CalendarInfo == null ? this.selected : System.Linq.Enumerable.Any(this.CalendarInfo.SelectedDateRanges, range => range.StartDate <= this.Date && this.Date <= range.EndDate); }
			set
			{
				if (this.Selected == value)
					return;
				if (value && this.CalendarInfo != null)
					this.CalendarInfo.OnBeforeSelectedDateRangeChange();
				this.selected = value;
				if (value && this.CalendarInfo != null)
				{
					// With single day selection the day replaces the days selected before.
					if (this.CalendarInfo.SelectTypeDay == SelectType.Single)
						this.CalendarInfo.SelectedDateRanges.Clear();
					this.CalendarInfo.SelectedDateRanges.Add(this.Date, this.Date);
					this.CalendarInfo.OnAfterSelectedDateRangeChange();
				}
			}
		}

		/// <summary>Whether the calendar's AlternateSelectedDateRanges hold the day: setting it adds or takes out the day.</summary>
		public bool SelectedInAlternateDateRanges
		{
			get
			{
				if (this.CalendarInfo == null)
					return false;
				foreach (DateRange range in this.CalendarInfo.AlternateSelectedDateRanges)
					if (range.StartDate <= this.Date && this.Date <= range.EndDate)
						return true;
				return false;
			}
			set
			{
				if (this.CalendarInfo == null || value == this.SelectedInAlternateDateRanges)
					return;
				if (value)
					this.CalendarInfo.AlternateSelectedDateRanges.Add(this.Date, this.Date);
				else
					this.CalendarInfo.AlternateSelectedDateRanges.Remove(this.Date);
			}
		}

		bool Infragistics.Shared.ISelectableItem.IsDraggable { get { return false; } }
		bool Infragistics.Shared.ISelectableItem.IsSelectable { get { return this.EnabledResolved; } }
		bool Infragistics.Shared.ISelectableItem.IsSelected { get { return this.Selected; } }
		bool Infragistics.Shared.ISelectableItem.IsTabStop { get { return false; } }

		/// <summary>The day's number in its month.</summary>
		public int DayNumber
		{
			get { return this.Date.Day; }
		}

		public DayOfWeek DayOfWeek
		{
			get { return this.CalendarInfo != null ? this.CalendarInfo.DaysOfWeek[this.Date.DayOfWeek] : new DayOfWeek(this.Date.DayOfWeek); }
		}

		public Month Month
		{
			get { return this.CalendarInfo != null ? this.CalendarInfo.GetMonth(this.Date.Year, this.Date.Month) : new Month(this.Date.Year, this.Date.Month); }
		}

		/// <summary>The week holding the day (starting on its calendar's first day of the week, else the current culture's).</summary>
		public Week Week
		{
			get
			{
				if (this.CalendarInfo != null)
					return this.CalendarInfo.GetWeek(this.CalendarInfo.GetDateForFirstDayOfWeek(this.Date));
				int back = ((int)this.Date.DayOfWeek - (int)System.Globalization.CultureInfo.CurrentCulture.DateTimeFormat.FirstDayOfWeek + 7) % 7;
				return new Week(this.Date.AddDays(-back));
			}
		}
	}
}
