// Stand-in for the vendor control library (not its code): the look shared by schedule controls.
using System.ComponentModel;

namespace Infragistics.Win.UltraWinSchedule
{
	public class UltraCalendarLook : Component
	{
		public UltraCalendarLook()
		{
		}

		public UltraCalendarLook(IContainer container) : this()
		{
			if (container != null)
				container.Add(this);
		}

		public ViewStyle ViewStyle { get; set; }

		private Appearance ownerHeaderAppearance;

		public Appearance OwnerHeaderAppearance
		{
			get { return this.ownerHeaderAppearance ?? (this.ownerHeaderAppearance = new Appearance()); }
			set { this.ownerHeaderAppearance = value; }
		}

		/// <summary>Writes the look's view style to the stream (one line).</summary>
		public void Save(System.IO.Stream stream, CalendarLookCategories categories)
		{
			// This stub writes only the view style as one line of text and ignores the categories
			// argument, while the library's Save persists the look's settings, including its
			// appearances, for the categories named.
			byte[] bytes = System.Text.Encoding.UTF8.GetBytes(this.ViewStyle.ToString() + "\n");
			stream.Write(bytes, 0, bytes.Length);
		}

		/// <summary>Reads what Save wrote.</summary>
		public void Load(System.IO.Stream stream, CalendarLookCategories categories)
		{
			// Load reads back only that one line and restores only the view style, and only when
			// the categories include ViewStyle. The library's Load restores every saved setting of
			// the categories named.
			string line = UltraCalendarInfo.ReadLine(stream);
			if ((categories & CalendarLookCategories.ViewStyle) != 0 && line.Length > 0)
				this.ViewStyle = (ViewStyle)System.Enum.Parse(typeof(ViewStyle), line);
		}

		public Outlook2007ColorSchemeCollection Outlook2007ColorSchemes { get; } = new Outlook2007ColorSchemeCollection();

		private Appearance selectedAppointmentAppearance;

		/// <summary>The appearance of selected appointments, made on first use.</summary>
		public Appearance SelectedAppointmentAppearance
		{
			get { return this.selectedAppointmentAppearance ?? (this.selectedAppointmentAppearance = new Appearance()); }
			set { this.selectedAppointmentAppearance = value; }
		}
			private Appearance dayAppearance;

		public Appearance DayAppearance
		{
			get { return this.dayAppearance ?? (this.dayAppearance = new Appearance()); }
			set { this.dayAppearance = value; }
		}

		private Appearance dayHeaderAppearance;

		public Appearance DayHeaderAppearance
		{
			get { return this.dayHeaderAppearance ?? (this.dayHeaderAppearance = new Appearance()); }
			set { this.dayHeaderAppearance = value; }
		}

		private Appearance alternateMonthDayAppearance;

		public Appearance AlternateMonthDayAppearance
		{
			get { return this.alternateMonthDayAppearance ?? (this.alternateMonthDayAppearance = new Appearance()); }
			set { this.alternateMonthDayAppearance = value; }
		}

		private Appearance allDayEventAppearance;

		public Appearance AllDayEventAppearance
		{
			get { return this.allDayEventAppearance ?? (this.allDayEventAppearance = new Appearance()); }
			set { this.allDayEventAppearance = value; }
		}

		private Appearance alternateMonthDayHeaderAppearance;

		public Appearance AlternateMonthDayHeaderAppearance
		{
			get { return this.alternateMonthDayHeaderAppearance ?? (this.alternateMonthDayHeaderAppearance = new Appearance()); }
			set { this.alternateMonthDayHeaderAppearance = value; }
		}

		private Appearance activeDayAppearance;

		public Appearance ActiveDayAppearance
		{
			get { return this.activeDayAppearance ?? (this.activeDayAppearance = new Appearance()); }
			set { this.activeDayAppearance = value; }
		}

		private Appearance selectedDayAppearance;

		public Appearance SelectedDayAppearance
		{
			get { return this.selectedDayAppearance ?? (this.selectedDayAppearance = new Appearance()); }
			set { this.selectedDayAppearance = value; }
		}

		private Appearance dayOfWeekHeaderAppearance;

		public Appearance DayOfWeekHeaderAppearance
		{
			get { return this.dayOfWeekHeaderAppearance ?? (this.dayOfWeekHeaderAppearance = new Appearance()); }
			set { this.dayOfWeekHeaderAppearance = value; }
		}

		private Appearance weekHeaderAppearance;

		public Appearance WeekHeaderAppearance
		{
			get { return this.weekHeaderAppearance ?? (this.weekHeaderAppearance = new Appearance()); }
			set { this.weekHeaderAppearance = value; }
		}

		private Appearance weekAppearance;

		public Appearance WeekAppearance
		{
			get { return this.weekAppearance ?? (this.weekAppearance = new Appearance()); }
			set { this.weekAppearance = value; }
		}

		private Appearance appointmentAppearance;

		public Appearance AppointmentAppearance
		{
			get { return this.appointmentAppearance ?? (this.appointmentAppearance = new Appearance()); }
			set { this.appointmentAppearance = value; }
		}

		private Appearance holidayAppearance;

		public Appearance HolidayAppearance
		{
			get { return this.holidayAppearance ?? (this.holidayAppearance = new Appearance()); }
			set { this.holidayAppearance = value; }
		}

		private Appearance selectedHolidayAppearance;

		public Appearance SelectedHolidayAppearance
		{
			get { return this.selectedHolidayAppearance ?? (this.selectedHolidayAppearance = new Appearance()); }
			set { this.selectedHolidayAppearance = value; }
		}

		private Appearance noteAppearance;

		public Appearance NoteAppearance
		{
			get { return this.noteAppearance ?? (this.noteAppearance = new Appearance()); }
			set { this.noteAppearance = value; }
		}

		private Appearance selectedNoteAppearance;

		public Appearance SelectedNoteAppearance
		{
			get { return this.selectedNoteAppearance ?? (this.selectedNoteAppearance = new Appearance()); }
			set { this.selectedNoteAppearance = value; }
		}

		private Infragistics.Win.UltraWinScrollBar.ScrollBarLook scrollBarLook;

		public Infragistics.Win.UltraWinScrollBar.ScrollBarLook ScrollBarLook
		{
			get { return this.scrollBarLook ?? (this.scrollBarLook = new Infragistics.Win.UltraWinScrollBar.ScrollBarLook()); }
			set { this.scrollBarLook = value; }
		}

		private readonly System.Collections.Generic.Dictionary<System.DateTime, DayLook> dayLooks = new System.Collections.Generic.Dictionary<System.DateTime, DayLook>();
		private readonly System.Collections.Generic.Dictionary<int, WeekLook> weekLooks = new System.Collections.Generic.Dictionary<int, WeekLook>();
		private DaysOfWeekLookCollection daysOfWeekLook = new DaysOfWeekLookCollection();

		/// <summary>Resets the given appearances of every date's look.</summary>
		public void ResetDateLooks(LookObjects lookObjects)
		{
			foreach (DayLook look in this.dayLooks.Values)
			{
				if ((lookObjects & LookObjects.DayAppearance) != 0)
					look.Appearance = new Appearance();
				if ((lookObjects & LookObjects.DayHeaderAppearance) != 0)
					look.HeaderAppearance = new Appearance();
			}
		}

		/// <summary>The look of the date; made when create is set, else null until then.</summary>
		public DayLook GetDayLook(System.DateTime date, bool create)
		{
			DayLook look;
			if (!this.dayLooks.TryGetValue(date.Date, out look) && create)
				this.dayLooks[date.Date] = look = new DayLook();
			return look;
		}

		/// <summary>The looks' appearances of the date's day, the general first: the days', its year's, its month's (of each year, then of its year), its
		/// week's (of each year, then of its year), its day of the week's, of the month's and of the year's, and the date's own.</summary>
		internal AppearanceBase[] DayAppearances(System.DateTime date, Week week)
		{
			DayLook dateLook = this.GetDayLook(date, false);
			return new AppearanceBase[] { this.DayAppearance, this.GetYearLook(date.Year).Appearance, this.MonthsOfYearLook[date.Month].Appearance, this.GetMonthLook(date.Month, date.Year).Appearance,
				this.WeeksOfYearLook[week.WeekNumber].DayAppearance, this.GetWeekLook(week.WeekNumber, week.Year.YearNumber).DayAppearance, this.DaysOfWeekLook[date.DayOfWeek].Appearance,
				this.DaysOfMonthLook[date.Day].Appearance, this.DaysOfYearLook[date.Month, date.Day].Appearance, dateLook == null ? null : dateLook.Appearance };
		}

		/// <summary>The fore colour of the last of the appearances that sets one (empty where none does).</summary>
		internal static System.Drawing.Color ForeColorOf(System.Collections.Generic.IEnumerable<AppearanceBase> appearances)
		{
			System.Drawing.Color color = System.Drawing.Color.Empty;
			foreach (AppearanceBase appearance in appearances)
				if (appearance != null && !appearance.ForeColor.IsEmpty)
					color = appearance.ForeColor;
			return color;
		}

		/// <summary>The look of the week (made on first use).</summary>
		public WeekLook GetWeekLook(int weekNumber, int year)
		{
			WeekLook look;
			if (!this.weekLooks.TryGetValue(year * 100 + weekNumber, out look))
				this.weekLooks[year * 100 + weekNumber] = look = new WeekLook();
			return look;
		}

		/// <summary>The looks of the days of the week (each made on first use).</summary>
		public DaysOfWeekLookCollection DaysOfWeekLook
		{
			get { return this.daysOfWeekLook; }
		}

		private Appearance trailingDayAppearance;

		public Appearance TrailingDayAppearance
		{
			get { return this.trailingDayAppearance ?? (this.trailingDayAppearance = new Appearance()); }
			set { this.trailingDayAppearance = value; }
		}

		private Appearance todayAppearance;

		public Appearance TodayAppearance
		{
			get { return this.todayAppearance ?? (this.todayAppearance = new Appearance()); }
			set { this.todayAppearance = value; }
		}

		private Appearance monthHeaderAppearance;

		public Appearance MonthHeaderAppearance
		{
			get { return this.monthHeaderAppearance ?? (this.monthHeaderAppearance = new Appearance()); }
			set { this.monthHeaderAppearance = value; }
		}

		private Appearance monthDayAppearance;

		public Appearance MonthDayAppearance
		{
			get { return this.monthDayAppearance ?? (this.monthDayAppearance = new Appearance()); }
			set { this.monthDayAppearance = value; }
		}

		private Appearance monthAppearance;

		public Appearance MonthAppearance
		{
			get { return this.monthAppearance ?? (this.monthAppearance = new Appearance()); }
			set { this.monthAppearance = value; }
		}

		private Appearance dayWithActivityAppearance;

		public Appearance DayWithActivityAppearance
		{
			get { return this.dayWithActivityAppearance ?? (this.dayWithActivityAppearance = new Appearance()); }
			set { this.dayWithActivityAppearance = value; }
		}

		private Appearance alternateMonthHeaderAppearance;

		public Appearance AlternateMonthHeaderAppearance
		{
			get { return this.alternateMonthHeaderAppearance ?? (this.alternateMonthHeaderAppearance = new Appearance()); }
			set { this.alternateMonthHeaderAppearance = value; }
		}

		private Appearance alternateMonthAppearance;

		public Appearance AlternateMonthAppearance
		{
			get { return this.alternateMonthAppearance ?? (this.alternateMonthAppearance = new Appearance()); }
			set { this.alternateMonthAppearance = value; }
		}

		private DaysOfMonthLookCollection daysOfMonthLook = new DaysOfMonthLookCollection();
		private DaysOfYearLookCollection daysOfYearLook = new DaysOfYearLookCollection();
		private WeeksOfYearLookCollection weeksOfYearLook = new WeeksOfYearLookCollection();
		private MonthsOfYearLookCollection monthsOfYearLook = new MonthsOfYearLookCollection();
		private readonly System.Collections.Generic.Dictionary<int, MonthLook> monthLooks = new System.Collections.Generic.Dictionary<int, MonthLook>();
		private readonly System.Collections.Generic.Dictionary<int, YearLook> yearLooks = new System.Collections.Generic.Dictionary<int, YearLook>();

		public DaysOfMonthLookCollection DaysOfMonthLook { get { return this.daysOfMonthLook; } }
		public DaysOfYearLookCollection DaysOfYearLook { get { return this.daysOfYearLook; } }
		public WeeksOfYearLookCollection WeeksOfYearLook { get { return this.weeksOfYearLook; } }
		public MonthsOfYearLookCollection MonthsOfYearLook { get { return this.monthsOfYearLook; } }

		/// <summary>The look of the month of the year (made on first use).</summary>
		public MonthLook GetMonthLook(int month, int year)
		{
			MonthLook look;
			if (!this.monthLooks.TryGetValue(year * 100 + month, out look))
				this.monthLooks[year * 100 + month] = look = new MonthLook();
			return look;
		}

		/// <summary>The look of the year (made on first use).</summary>
		public YearLook GetYearLook(int year)
		{
			YearLook look;
			if (!this.yearLooks.TryGetValue(year, out look))
				this.yearLooks[year] = look = new YearLook();
			return look;
		}

		/// <summary>Every appearance and look back to its default (made afresh on next use).</summary>
		public void Reset()
		{
			foreach (System.Reflection.FieldInfo field in typeof(UltraCalendarLook).GetFields(System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic))
				if (field.FieldType == typeof(Appearance))
					field.SetValue(this, null);
			this.dayLooks.Clear();
			this.weekLooks.Clear();
			this.daysOfWeekLook = new DaysOfWeekLookCollection();
			this.monthLooks.Clear();
			this.yearLooks.Clear();
			this.daysOfMonthLook = new DaysOfMonthLookCollection();
			this.daysOfYearLook = new DaysOfYearLookCollection();
			this.weeksOfYearLook = new WeeksOfYearLookCollection();
			this.monthsOfYearLook = new MonthsOfYearLookCollection();
		}
	}
}
