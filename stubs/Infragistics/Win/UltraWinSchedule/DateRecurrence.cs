// Stand-in for the vendor control library (not its code): a weekly date recurrence: the days of the week it falls on between its range's start and end dates.
using System;
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinSchedule
{
	public class DateRecurrence
	{
		private DateTime rangeStartDate;
		private DateTime rangeEndDate;
		private RecurrencePatternDaysOfWeek patternDaysOfWeek;

		public DateRecurrence(DateTime rangeStartDate)
		{
			this.rangeStartDate = rangeStartDate.Date;
			this.rangeEndDate = DateTime.MaxValue.Date;
		}

		/// <summary>Called after a setting changed.</summary>
		internal Action Changed { get; set; }

		private void OnChanged()
		{
			if (this.Changed != null)
				this.Changed();
		}

		public DateTime RangeStartDate
		{
			get { return this.rangeStartDate; }
			set { this.rangeStartDate = value.Date; this.OnChanged(); }
		}

		public DateTime RangeEndDate
		{
			get { return this.rangeEndDate; }
			set { this.rangeEndDate = value.Date; this.OnChanged(); }
		}

		public RecurrencePatternDaysOfWeek PatternDaysOfWeek
		{
			get { return this.patternDaysOfWeek; }
			set { this.patternDaysOfWeek = value; this.OnChanged(); }
		}

		/// <summary>"Every Monday, Friday from 1/1/2026 to 12/31/2026".</summary>
		public string Description
		{
			get
			{
				List<string> days = new List<string>();
				for (int day = 0; day < 7; day++)
					if ((this.patternDaysOfWeek & (RecurrencePatternDaysOfWeek)(1 << day)) != 0)
						days.Add(System.Globalization.CultureInfo.CurrentCulture.DateTimeFormat.GetDayName((System.DayOfWeek)day));
				string text = "Every " + (days.Count == 0 ? "(no day)" : string.Join(", ", days.ToArray())) + " from " + this.rangeStartDate.ToShortDateString();
				return this.rangeEndDate == DateTime.MaxValue.Date ? text : text + " to " + this.rangeEndDate.ToShortDateString();
			}
		}

		/// <summary>The first date on or after the date that the recurrence falls on (null when none is left in its range).</summary>
		public DateTime? GetDateOfNextOccurrence(DateTime date)
		{
			if (this.patternDaysOfWeek == RecurrencePatternDaysOfWeek.None)
				return null;
			DateTime day = date.Date < this.rangeStartDate ? this.rangeStartDate : date.Date;
			for (int i = 0; i < 7 && day <= this.rangeEndDate; i++, day = day.AddDays(1))
				if ((this.patternDaysOfWeek & (RecurrencePatternDaysOfWeek)(1 << (int)day.DayOfWeek)) != 0)
					return day;
			return null;
		}

		/// <summary>Back to no days and an open-ended range from its start.</summary>
		public void Reset()
		{
			this.patternDaysOfWeek = RecurrencePatternDaysOfWeek.None;
			this.rangeEndDate = DateTime.MaxValue.Date;
			this.OnChanged();
		}

		/// <summary>Takes the other recurrence's settings.</summary>
		public void InitializeFrom(DateRecurrence source)
		{
			this.rangeStartDate = source.rangeStartDate;
			this.rangeEndDate = source.rangeEndDate;
			this.patternDaysOfWeek = source.patternDaysOfWeek;
			this.OnChanged();
		}

		public override string ToString()
		{
			return this.Description;
		}
	}
}
