// Stand-in for the vendor control library (not its code): the calendar data component behind the schedule controls.
namespace Infragistics.Win.UltraWinSchedule
{
	public class UltraCalendarInfo : CalendarInfo
	{
		public bool AllowAllDayEvents { get; set; } = true;
		public Day ActivateDay(System.DateTime date) { /* makes the date the active day */ this.ActiveDay = new Day(date); return this.ActiveDay; }
		private readonly HolidaysCollection holidays = new HolidaysCollection();
		private readonly OwnersCollection owners;
		private readonly AppointmentsCollection appointments;
		private readonly NotesCollection notes = new NotesCollection();

		public UltraCalendarInfo()
		{
			this.owners = new OwnersCollection(this);
			this.appointments = new AppointmentsCollection(this);
			this.selectedAppointments = new SelectedAppointmentsCollection(this);
			this.DataBindingsForAppointments.CalendarInfo = this;
			this.DataBindingsForOwners.CalendarInfo = this;
			this.DataBindingsForNotes.CalendarInfo = this;
			this.selectedNotes = new SelectedNotesCollection(this);
			this.visibleOwners = new VisibleOwnersCollection(this);
		}

		private readonly SelectedAppointmentsCollection selectedAppointments;

		public event System.EventHandler AfterSelectedAppointmentsChange;
		public event AppointmentDataInitializedEventHandler AppointmentDataInitialized;
		public event OwnerDataInitializedEventHandler OwnerDataInitialized;
		public event AppointmentDataErrorEventHandler AppointmentDataError;
		public event OwnerDataErrorEventHandler OwnerDataError;

		public CalendarInfoEventManager EventManager { get; } = new CalendarInfoEventManager();
		public SelectedDateRanges SelectedDateRanges { get; } = new SelectedDateRanges();

		public SelectedAppointmentsCollection SelectedAppointments
		{
			get { return this.selectedAppointments; }
		}

		/// <summary>Raises AfterSelectedAppointmentsChange unless the event manager has it turned off.</summary>
		internal void OnAfterSelectedAppointmentsChange()
		{
			if (this.EventManager.IsEnabled(CalendarInfoEventIds.AfterSelectedAppointmentsChange) && this.AfterSelectedAppointmentsChange != null)
				this.AfterSelectedAppointmentsChange(this, System.EventArgs.Empty);
		}

		internal void OnAppointmentDataInitialized(AppointmentDataInitializedEventArgs e)
		{
			if (this.AppointmentDataInitialized != null)
				this.AppointmentDataInitialized(this, e);
		}

		internal void OnOwnerDataInitialized(OwnerDataInitializedEventArgs e)
		{
			if (this.OwnerDataInitialized != null)
				this.OwnerDataInitialized(this, e);
		}

		/// <summary>Raises AppointmentDataError, then shows the error text when the handlers leave ShowMessageBox set.</summary>
		internal void OnAppointmentDataError(AppointmentDataErrorEventArgs e)
		{
			if (this.AppointmentDataError != null)
				this.AppointmentDataError(this, e);
			if (e.ShowMessageBox)
				System.Windows.Forms.MessageBox.Show(e.ErrorText);
		}

		/// <summary>Raises OwnerDataError, then shows the error text when the handlers leave ShowMessageBox set.</summary>
		internal void OnOwnerDataError(OwnerDataErrorEventArgs e)
		{
			if (this.OwnerDataError != null)
				this.OwnerDataError(this, e);
			if (e.ShowMessageBox)
				System.Windows.Forms.MessageBox.Show(e.ErrorText);
		}

		/// <summary>The appointments of the owner on the days from the start's day to the end's day.</summary>
		public AppointmentsCollection GetAppointmentsInRange(System.DateTime startDate, System.DateTime endDate, Owner owner)
		{
			System.DateTime start = startDate.Date, end = endDate.Date.AddDays(1);
			string key = owner == null ? null : owner.Key;
			AppointmentsCollection inRange = new AppointmentsCollection(null);
			foreach (Appointment appointment in this.appointments)
				if (appointment.StartDateTime < end && appointment.EndDateTime > start && (key == null || (appointment.OwnerKey ?? string.Empty) == key))
					inRange.Add(appointment);
			return inRange;
		}

		/// <summary>Raised for each due reminder before its reminder dialog; a handler that cancels shows its own.</summary>
		public event CancelableAppointmentEventHandler BeforeDisplayReminderDialog;

		public NotesCollection Notes
		{
			get { return this.notes; }
		}

		/// <summary>Raises BeforeDisplayReminderDialog for each appointment whose enabled reminder is due now (the stand-in shows no reminder dialog of its own).</summary>
		public void CheckAppointmentReminders()
		{
			System.DateTime now = System.DateTime.Now;
			foreach (Appointment appointment in new System.Collections.Generic.List<Appointment>(this.appointments))
			{
				if (!appointment.HasReminder || !appointment.Reminder.IsDue(appointment.StartDateTime, now))
					continue;
				if (this.BeforeDisplayReminderDialog != null)
					this.BeforeDisplayReminderDialog(this, new CancelableAppointmentEventArgs(appointment));
			}
		}

		/// <summary>Raised before the appointment dialog opens; a handler that cancels shows its own dialog.</summary>
		public event DisplayAppointmentDialogEventHandler BeforeDisplayAppointmentDialog;

		public bool AllowRecurringAppointments { get; set; }

		/// <summary>How many activities (appointments, notes) the user may select; the stand-in only keeps it.</summary>
		public SelectType SelectTypeActivity { get; set; }

		/// <summary>The earliest and latest dates the calendar offers.</summary>
		public System.DateTime MinDate { get; set; } = System.DateTime.MinValue;
		public System.DateTime MaxDate { get; set; } = System.DateTime.MaxValue;

		/// <summary>The appointments that overlap the range from start to end.</summary>
		public AppointmentsCollection GetAppointmentsInRange(System.DateTime start, System.DateTime end)
		{
			AppointmentsCollection inRange = new AppointmentsCollection(null);
			foreach (Appointment appointment in this.appointments)
				if (appointment.StartDateTime < end && appointment.EndDateTime > start)
					inRange.Add(appointment);
			return inRange;
		}

		/// <summary>Raised before the recurrence dialog of an appointment opens; a handler that cancels shows its own dialog.</summary>
		public event DisplayAppointmentRecurrenceDialogEventHandler BeforeDisplayAppointmentRecurrenceDialog;

		/// <summary>Does what the Recurrence button of the appointment dialog does: raises BeforeDisplayAppointmentRecurrenceDialog
		/// (the stand-in has no recurrence dialog of its own).</summary>
		internal void DisplayAppointmentRecurrenceDialog(Appointment appointment)
		{
			if (this.BeforeDisplayAppointmentRecurrenceDialog != null)
				this.BeforeDisplayAppointmentRecurrenceDialog(this, new DisplayAppointmentRecurrenceDialogEventArgs(appointment, appointment.Recurrence != null || appointment.RecurringAppointmentRoot != null));
		}

		/// <summary>Raises BeforeDisplayAppointmentDialog; unless a handler cancels, shows the appointment in a modal dialog
		/// (the stand-in's: its subject as title, its description, a Recurrence button).</summary>
		public void DisplayAppointmentDialog(Appointment appointment)
		{
			DisplayAppointmentDialogEventArgs e = new DisplayAppointmentDialogEventArgs(appointment);
			if (this.BeforeDisplayAppointmentDialog != null)
				this.BeforeDisplayAppointmentDialog(this, e);
			if (e.Cancel)
				return;
			using (System.Windows.Forms.Form dialog = new System.Windows.Forms.Form())
			{
				dialog.Text = appointment.Subject;
				dialog.Controls.Add(new System.Windows.Forms.TextBox
				{
					Multiline = true,
					ReadOnly = true,
					Dock = System.Windows.Forms.DockStyle.Fill,
					Text = appointment.Description
				});
				System.Windows.Forms.Button recurrence = new System.Windows.Forms.Button { Text = "Recurrence...", Dock = System.Windows.Forms.DockStyle.Bottom };
				recurrence.Click += (sender, args) => this.DisplayAppointmentRecurrenceDialog(appointment);
				dialog.Controls.Add(recurrence);
				dialog.ShowDialog();
			}
			// Closing the dialog saves the appointment, which is validated first.
			this.OnValidateAppointment(new ValidateAppointmentEventArgs(appointment));
		}

		/// <summary>Raised when an appointment is saved from its dialog.</summary>
		public event ValidateAppointmentEventHandler ValidateAppointment;

		protected virtual void OnValidateAppointment(ValidateAppointmentEventArgs e)
		{
			if (this.ValidateAppointment != null)
				this.ValidateAppointment(this, e);
		}

		/// <summary>When the calendar's day begins, measured from midnight (negative: on the day before).</summary>
		public System.TimeSpan LogicalDayOffset { get; set; }

		/// <summary>How long the calendar's day lasts.</summary>
		public System.TimeSpan LogicalDayDuration { get; set; } = System.TimeSpan.FromDays(1);

		public UltraCalendarInfo(System.ComponentModel.IContainer container) : this()
		{
			if (container != null)
				container.Add(this);
		}

		public OwnersCollection Owners
		{
			get { return this.owners; }
		}

		public AppointmentsCollection Appointments
		{
			get { return this.appointments; }
		}

		private readonly VisibleOwnersCollection visibleOwners;

		/// <summary>The unassigned owner, then the other owners, that are visible.</summary>
		public VisibleOwnersCollection VisibleOwners
		{
			get { return this.visibleOwners; }
		}

		public AppointmentsDataBinding DataBindingsForAppointments { get; } = new AppointmentsDataBinding();
		public OwnersDataBinding DataBindingsForOwners { get; } = new OwnersDataBinding();
		public NotesDataBinding DataBindingsForNotes { get; } = new NotesDataBinding();

		private Day activeDay;

		/// <summary>The day the calendar's views show as active; a move to another date raises AfterActiveDayChanged.</summary>
		public Day ActiveDay
		{
			get { return this.activeDay; }
			set
			{
				bool changed = (this.activeDay == null) != (value == null) || (value != null && value.Date != this.activeDay.Date);
				this.activeDay = value;
				if (changed && this.AfterActiveDayChanged != null)
					this.AfterActiveDayChanged(this, new AfterActiveDayChangedEventArgs(value));
			}
		}

		public event AfterActiveDayChangedEventHandler AfterActiveDayChanged;

		private readonly SelectedNotesCollection selectedNotes;

		public event System.EventHandler AfterSelectedNotesChange;

		public SelectedNotesCollection SelectedNotes
		{
			get { return this.selectedNotes; }
		}

		internal void OnAfterSelectedNotesChange()
		{
			if (this.AfterSelectedNotesChange != null)
				this.AfterSelectedNotesChange(this, System.EventArgs.Empty);
		}

		public HolidaysCollection Holidays
		{
			get { return this.holidays; }
		}
	}
}
