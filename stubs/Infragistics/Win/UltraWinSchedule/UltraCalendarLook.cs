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
		private readonly System.Collections.Generic.Dictionary<System.DayOfWeek, DayOfWeekLook> daysOfWeekLook = new System.Collections.Generic.Dictionary<System.DayOfWeek, DayOfWeekLook>();

		/// <summary>The look of the date; made when create is set, else null until then.</summary>
		public DayLook GetDayLook(System.DateTime date, bool create)
		{
			DayLook look;
			if (!this.dayLooks.TryGetValue(date.Date, out look) && create)
				this.dayLooks[date.Date] = look = new DayLook();
			return look;
		}

		/// <summary>The look of the week (made on first use).</summary>
		public WeekLook GetWeekLook(int weekNumber, int year)
		{
			WeekLook look;
			if (!this.weekLooks.TryGetValue(year * 100 + weekNumber, out look))
				this.weekLooks[year * 100 + weekNumber] = look = new WeekLook();
			return look;
		}

		/// <summary>The look of the day of the week (made on first use).</summary>
		public DayOfWeekLook DaysOfWeekLook(System.DayOfWeek dayOfWeek)
		{
			DayOfWeekLook look;
			if (!this.daysOfWeekLook.TryGetValue(dayOfWeek, out look))
				this.daysOfWeekLook[dayOfWeek] = look = new DayOfWeekLook();
			return look;
		}
	}
}
