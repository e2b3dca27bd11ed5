// Stand-in for the vendor control library (not its code): how an appointment recurs: daily, weekly (on days of the week), monthly (on
// a day of the month) or yearly (on a day of a month), every PatternInterval days, weeks, months or years, from RangeStartDate with no
// end, for RangeMaxOccurrences occurrences or until RangeEndDate. Its occurrences are appointments whose RecurringAppointmentRoot is
// the recurring appointment; an occurrence changed on its own (a variance) keeps its changes.
namespace Infragistics.Win.UltraWinSchedule
{
	public class AppointmentRecurrence
	{
		/// <summary>The text that describes the pattern, e.g. "Occurs every Tuesday effective 12/15/2026 from 09:00 to 09:30.".</summary>
		public string Description
		{
			get
			{
				System.Globalization.DateTimeFormatInfo format = System.Globalization.CultureInfo.CurrentCulture.DateTimeFormat;
				int every = System.Math.Max(1, this.PatternInterval);
				string pattern;
				switch (this.PatternFrequency)
				{
					case RecurrencePatternFrequency.Weekly:
						System.Collections.Generic.List<string> days = new System.Collections.Generic.List<string>();
						for (int day = 0; day < 7; day++)
							if ((this.PatternDaysOfWeek & (RecurrencePatternDaysOfWeek)(1 << day)) != 0)
								days.Add(format.GetDayName((System.DayOfWeek)day));
						pattern = (every == 1 ? "every " : "every " + every + " weeks on ") + (days.Count == 0 ? "(no day)" : string.Join(", ", days.ToArray()));
						break;
					case RecurrencePatternFrequency.Monthly:
						pattern = "day " + this.PatternDayOfMonth + " of every " + (every == 1 ? "month" : every + " months");
						break;
					case RecurrencePatternFrequency.Yearly:
						pattern = "every " + (every == 1 ? string.Empty : every + " years on ") + format.GetMonthName(System.Math.Max(1, System.Math.Min(12, this.PatternMonthOfYear))) + " " + this.PatternDayOfMonth;
						break;
					default:
						pattern = every == 1 ? "every day" : "every " + every + " days";
						break;
				}
				string text = "Occurs " + pattern + " effective " + this.RangeStartDate.ToShortDateString();
				if (this.RangeLimit == RecurrenceRangeLimit.LimitByDate)
					text += " until " + this.RangeEndDate.ToShortDateString();
				else if (this.RangeLimit != RecurrenceRangeLimit.NoLimit)
					text += " for " + this.RangeMaxOccurrences + " occurrences";
				System.DateTime start = System.DateTime.Today + this.OccurrenceStartTime;
				return text + " from " + start.ToShortTimeString() + " to " + (start + this.OccurrenceDuration).ToShortTimeString() + ".";
			}
		}
		public RecurrencePatternFrequency PatternFrequency { get; set; }
		public RecurrenceRangeLimit RangeLimit { get; set; }
		public int RangeMaxOccurrences { get; set; }
		public System.DateTime RangeStartDate { get; set; }
		public System.DateTime RangeEndDate { get; set; }
		private System.TimeSpan occurrenceStartTime, occurrenceDuration;

		/// <summary>The time of day of the occurrences; set on a recurrence given to an appointment, it moves the appointment there.</summary>
		public System.TimeSpan OccurrenceStartTime { get { return this.occurrenceStartTime; } set { this.occurrenceStartTime = value; this.MoveRoot(); } }

		/// <summary>The length of the occurrences; set on a recurrence given to an appointment, it gives the appointment that length.</summary>
		public System.TimeSpan OccurrenceDuration { get { return this.occurrenceDuration; } set { this.occurrenceDuration = value; this.MoveRoot(); } }

		/// <summary>The appointment the recurrence was given to (whose times the occurrences take).</summary>
		internal Appointment Root { get; set; }

		private void MoveRoot()
		{
			if (this.Root == null || this.occurrenceDuration <= System.TimeSpan.Zero)
				return;
			this.Root.StartDateTime = this.Root.StartDateTime.Date + this.occurrenceStartTime;
			this.Root.EndDateTime = this.Root.StartDateTime + this.occurrenceDuration;
		}
		public int PatternInterval { get; set; } = 1;
		public int PatternDayOfMonth { get; set; }
		public int PatternMonthOfYear { get; set; }
		public RecurrencePatternDaysOfWeek PatternDaysOfWeek { get; set; }
		public RecurrencePatternOccurrenceOfDayInMonth PatternOccurrenceOfDayInMonth { get; set; }
		public RecurrencePatternType PatternType { get; set; }

		public AppointmentRecurrenceVariances Variances { get; } = new AppointmentRecurrenceVariances();

		/// <summary>Starts a pattern for the appointment: weekly on its day of the week, from its date, at its time, for its duration, with no end.</summary>
		public void InitializeFromAppointment(Appointment appointment)
		{
			System.DateTime start = appointment.StartDateTime;
			this.PatternFrequency = RecurrencePatternFrequency.Weekly;
			this.PatternInterval = 1;
			this.PatternDaysOfWeek = (RecurrencePatternDaysOfWeek)(1 << (int)start.DayOfWeek);
			this.PatternDayOfMonth = start.Day;
			this.PatternMonthOfYear = start.Month;
			this.RangeStartDate = start.Date;
			this.RangeEndDate = start.Date.AddMonths(3);
			this.RangeLimit = RecurrenceRangeLimit.NoLimit;
			this.RangeMaxOccurrences = 10;
			this.OccurrenceStartTime = start.TimeOfDay;
			this.OccurrenceDuration = appointment.EndDateTime - start;
		}

		/// <summary>Takes the pattern and range of the source (and its variances when asked).</summary>
		public void InitializeFrom(AppointmentRecurrence source, bool copyVariances)
		{
			if (source == null)
				return;
			this.PatternFrequency = source.PatternFrequency;
			this.PatternInterval = source.PatternInterval;
			this.PatternDaysOfWeek = source.PatternDaysOfWeek;
			this.PatternDayOfMonth = source.PatternDayOfMonth;
			this.PatternMonthOfYear = source.PatternMonthOfYear;
			this.PatternOccurrenceOfDayInMonth = source.PatternOccurrenceOfDayInMonth;
			this.PatternType = source.PatternType;
			this.RangeLimit = source.RangeLimit;
			this.RangeMaxOccurrences = source.RangeMaxOccurrences;
			this.RangeStartDate = source.RangeStartDate;
			this.RangeEndDate = source.RangeEndDate;
			this.OccurrenceStartTime = source.OccurrenceStartTime;
			this.OccurrenceDuration = source.OccurrenceDuration;
			if (copyVariances)
			{
				this.Variances.Clear();
				foreach (Appointment variance in source.Variances)
					this.Variances.Add(variance);
			}
		}

		/// <summary>Whether the pattern falls on the date (its range aside): the first date of each period from the range's start
		/// that the interval counts, and in it the days of the week, the day of the month or the month and day.</summary>
		private bool FallsOn(System.DateTime date, System.DateTime first)
		{
			int every = System.Math.Max(1, this.PatternInterval);
			switch (this.PatternFrequency)
			{
				case RecurrencePatternFrequency.Weekly:
					// Weeks run Sunday to Saturday; the interval counts them from the range's first week.
					int week = (int)(date.AddDays(-(int)date.DayOfWeek) - first.AddDays(-(int)first.DayOfWeek)).TotalDays / 7;
					RecurrencePatternDaysOfWeek days = this.PatternDaysOfWeek == RecurrencePatternDaysOfWeek.None ? (RecurrencePatternDaysOfWeek)(1 << (int)first.DayOfWeek) : this.PatternDaysOfWeek;
					return week % every == 0 && (days & (RecurrencePatternDaysOfWeek)(1 << (int)date.DayOfWeek)) != 0;
				case RecurrencePatternFrequency.Monthly:
					int months = (date.Year - first.Year) * 12 + date.Month - first.Month;
					int dayOfMonth = this.PatternDayOfMonth > 0 ? this.PatternDayOfMonth : first.Day;
					return months % every == 0 && date.Day == System.Math.Min(dayOfMonth, System.DateTime.DaysInMonth(date.Year, date.Month));
				case RecurrencePatternFrequency.Yearly:
					int month = this.PatternMonthOfYear > 0 ? this.PatternMonthOfYear : first.Month;
					int day = this.PatternDayOfMonth > 0 ? this.PatternDayOfMonth : first.Day;
					return (date.Year - first.Year) % every == 0 && date.Month == month && date.Day == System.Math.Min(day, System.DateTime.DaysInMonth(date.Year, month));
				default:
					return ((int)(date - first).TotalDays) % every == 0;
			}
		}

		/// <summary>The dates of the occurrences from start's day to end, the range's start being the root's date where none is set.</summary>
		internal System.Collections.Generic.IEnumerable<System.DateTime> GetOccurrenceDates(System.DateTime rootStart, System.DateTime start, System.DateTime end)
		{
			System.DateTime first = this.RangeStartDate == default(System.DateTime) ? rootStart.Date : this.RangeStartDate.Date;
			bool counted = this.RangeLimit != RecurrenceRangeLimit.NoLimit && this.RangeLimit != RecurrenceRangeLimit.LimitByDate;
			int count = 0;
			for (System.DateTime date = first; date < end; date = date.AddDays(1))
			{
				if (this.RangeLimit == RecurrenceRangeLimit.LimitByDate && date > this.RangeEndDate.Date)
					yield break;
				if (!this.FallsOn(date, first))
					continue;
				if (counted && ++count > this.RangeMaxOccurrences)
					yield break;
				if (date >= start.Date)
					yield return date;
			}
		}

		private readonly System.Collections.Generic.Dictionary<System.DateTime, Appointment> occurrences = new System.Collections.Generic.Dictionary<System.DateTime, Appointment>();

		/// <summary>Whether the occurrences are being given the series' times and texts (which makes none of them a variance).</summary>
		internal bool FollowingSeries { get; private set; }

		/// <summary>The occurrences of the root appointment from start to end: one appointment a date, kept (so a selected or edited one
		/// stays itself), at the root's time and for its duration (so they follow the root's times), with the root's subject and reminder, a changed one
		/// where it now lies; an occurrence removed from the series is left out.</summary>
		internal System.Collections.Generic.List<Appointment> GetOccurrences(Appointment root, System.DateTime start, System.DateTime end)
		{
			System.Collections.Generic.List<Appointment> list = new System.Collections.Generic.List<Appointment>();
			System.TimeSpan time = root.StartDateTime.TimeOfDay;
			System.TimeSpan duration = root.EndDateTime - root.StartDateTime;
			this.FollowingSeries = true;
			foreach (System.DateTime date in this.GetOccurrenceDates(root.StartDateTime, start, end))
			{
				Appointment occurrence;
				if (!this.occurrences.TryGetValue(date, out occurrence))
				{
					occurrence = new Appointment(date + time, date + time + duration) { Subject = root.Subject, Description = root.Description, Location = root.Location, AllDayEvent = root.AllDayEvent, OwnerKey = root.OwnerKey, BarColor = root.BarColor, Appearance = root.Appearance, RecurringAppointmentRoot = root, CalendarInfo = root.CalendarInfo };
					this.occurrences[date] = occurrence;
				}
				// An occurrence changed on its own (a variance) keeps its times and texts; the others follow the series.
				if (!this.Variances.Contains(occurrence))
				{
					occurrence.StartDateTime = date + time;
					occurrence.EndDateTime = date + time + duration;
					occurrence.Subject = root.Subject;
					occurrence.Description = root.Description;
					// Each occurrence reminds on its own, as the series' reminder says.
					if (root.HasReminder)
					{
						occurrence.Reminder.DisplayInterval = root.Reminder.DisplayInterval;
						occurrence.Reminder.DisplayIntervalUnits = root.Reminder.DisplayIntervalUnits;
						occurrence.Reminder.Enabled = root.Reminder.Enabled;
					}
				}
				if (occurrence.StartDateTime < end && occurrence.EndDateTime > start && !occurrence.IsRemoved)
					list.Add(occurrence);
			}
			this.FollowingSeries = false;
			// A changed occurrence moved off its own date shows where it now lies.
			foreach (Appointment variance in this.Variances)
				if (!list.Contains(variance) && this.occurrences.ContainsValue(variance) && variance.StartDateTime < end && variance.EndDateTime > start && !variance.IsRemoved)
					list.Add(variance);
			return list;
		}
	}
}
