// Stand-in for the vendor control library (not its code): the calendar data component behind the schedule controls.
namespace Infragistics.Win.UltraWinSchedule
{
	public class UltraCalendarInfo : CalendarInfo
	{
		public bool AllowAllDayEvents { get; set; } = true;
		/// <summary>Makes the date the active day and brings it into the views: a date outside the selected days becomes the selected day.</summary>
		public Day ActivateDay(System.DateTime date)
		{
			bool selected = false;
			foreach (DateRange range in this.SelectedDateRanges)
				selected |= date.Date >= range.StartDate && date.Date <= range.EndDate;
			if (!selected)
			{
				this.SelectedDateRanges.Clear();
				this.SelectedDateRanges.Add(date);
			}
			this.ActiveDay = this.GetDay(date, true);
			this.OnViewChanged();
			return this.ActiveDay;
		}
		private readonly HolidaysCollection holidays = new HolidaysCollection();
		private readonly OwnersCollection owners;
		private readonly AppointmentsCollection appointments;
		private readonly NotesCollection notes = new NotesCollection();

		public UltraCalendarInfo()
		{
			// The day, week and month settings, made for this calendar so that their changes redraw its views.
			this.Reset();
			this.owners = new OwnersCollection(this);
			this.appointments = new AppointmentsCollection(this);
			this.selectedAppointments = new SelectedAppointmentsCollection(this);
			this.DataBindingsForAppointments.CalendarInfo = this;
			this.DataBindingsForOwners.CalendarInfo = this;
			this.DataBindingsForNotes.CalendarInfo = this;
			this.selectedNotes = new SelectedNotesCollection(this);
			this.visibleOwners = new VisibleOwnersCollection(this);
			// Today is the active day until another is activated.
			this.activeDay = this.GetDay(System.DateTime.Today, true);
			this.holidays.CollectionChanged += delegate { this.OnViewChanged(); };
			this.notes.CollectionChanged += delegate { this.OnViewChanged(); };
			this.SelectedDateRanges.Changed = this.OnViewChanged;
		}

		private readonly SelectedAppointmentsCollection selectedAppointments;

		public event System.EventHandler AfterSelectedAppointmentsChange;
		public event AppointmentDataInitializedEventHandler AppointmentDataInitialized;
		public event OwnerDataInitializedEventHandler OwnerDataInitialized;
		public event AppointmentDataErrorEventHandler AppointmentDataError;
		public event OwnerDataErrorEventHandler OwnerDataError;

		public CalendarInfoEventManager EventManager { get; } = new CalendarInfoEventManager();
		public SelectedDateRanges SelectedDateRanges { get; } = new SelectedDateRanges();

		private SelectedDateRanges alternateSelectedDateRanges;

		/// <summary>A second selection of days the views may show instead of SelectedDateRanges; each change raises
		/// CalendarInfoChanged (PropertyIds.AlternateSelectedDateRanges).</summary>
		public SelectedDateRanges AlternateSelectedDateRanges
		{
			get
			{
				if (this.alternateSelectedDateRanges == null)
				{
					SelectedDateRanges ranges = new SelectedDateRanges();
					ranges.Changed = () => this.OnCalendarInfoChanged(new Infragistics.Shared.PropChangeInfo(ranges, PropertyIds.AlternateSelectedDateRanges));
					this.alternateSelectedDateRanges = ranges;
				}
				return this.alternateSelectedDateRanges;
			}
		}

		/// <summary>The first day of the week: FirstDayOfWeek, else the culture's.</summary>
		public System.DayOfWeek FirstDayOfWeekResolved
		{
			get
			{
				return this.FirstDayOfWeek == FirstDayOfWeek.Default
					? System.Globalization.CultureInfo.CurrentCulture.DateTimeFormat.FirstDayOfWeek
					: (System.DayOfWeek)(int)this.FirstDayOfWeek;
			}
		}

		/// <summary>Raised after days were selected (by a day's Selected).</summary>
		public event System.EventHandler AfterSelectedDateRangeChange;

		/// <summary>Raised before days are selected (by a day's Selected).</summary>
		public event BeforeSelectedDateRangeChangeEventHandler BeforeSelectedDateRangeChange;

		internal void OnBeforeSelectedDateRangeChange()
		{
			if (this.EventManager.IsEnabled(CalendarInfoEventIds.BeforeSelectedDateRangeChange) && this.BeforeSelectedDateRangeChange != null)
				this.BeforeSelectedDateRangeChange(this, new BeforeSelectedDateRangeChangeEventArgs());
		}

		/// <summary>Raised when a property of the calendar info or of its sub-objects changed (the stand-in raises it for changes of its owners collection).</summary>
		public event CalendarInfoChangedEventHandler CalendarInfoChanged;

		internal void OnCalendarInfoChanged(Infragistics.Shared.PropChangeInfo propChange)
		{
			if (this.CalendarInfoChanged != null)
				this.CalendarInfoChanged(this, new CalendarInfoChangedEventArgs(propChange));
			// The views show the change (an owner shown or hidden, added or removed).
			this.OnViewChanged();
		}

		internal void OnAfterSelectedDateRangeChange()
		{
			this.OnViewChanged();
			if (this.AfterSelectedDateRangeChange != null)
				this.AfterSelectedDateRangeChange(this, System.EventArgs.Empty);
		}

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

		/// <summary>The appointments of the owner on the days from the start's day to the end's day, a recurring one by its occurrences.</summary>
		public AppointmentsCollection GetAppointmentsInRange(System.DateTime startDate, System.DateTime endDate, Owner owner)
		{
			System.DateTime start = startDate.Date, end = endDate.Date.AddDays(1);
			string key = owner == null ? null : owner.Key;
			AppointmentsCollection inRange = new AppointmentsCollection(null);
			foreach (Appointment appointment in this.GetShownAppointments(start, end))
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

		/// <summary>Raises BeforeDisplayReminderDialog for each appointment (of the calendar, or given the calendar) whose enabled
		/// reminder is due now and was not raised yet (a series reminds by its occurrences; the stand-in shows no reminder dialog of its own). The calendar checks so
		/// every second while it has appointments.</summary>
		public void CheckAppointmentReminders()
		{
			System.DateTime now = System.DateTime.Now;
			System.Collections.Generic.List<Appointment> all = new System.Collections.Generic.List<Appointment>(this.appointments);
			all.AddRange(this.watchedAlone);
			foreach (Appointment appointment in all)
			{
				if (!appointment.HasReminder || appointment.Reminder.Shown || appointment.IsRecurringAppointmentRoot || !appointment.Reminder.IsDue(appointment.StartDateTime, now))
					continue;
				appointment.Reminder.Shown = true;
				if (this.BeforeDisplayReminderDialog != null)
					this.BeforeDisplayReminderDialog(this, new CancelableAppointmentEventArgs(appointment));
			}
		}

		/// <summary>The appointments given this calendar without being added to its appointments.</summary>
		private readonly System.Collections.Generic.List<Appointment> watchedAlone = new System.Collections.Generic.List<Appointment>();
		private System.Windows.Forms.Timer reminderTimer;

		/// <summary>Watches the reminder of an appointment given the calendar, and starts the reminder check.</summary>
		internal void WatchReminder(Appointment appointment)
		{
			if (!this.watchedAlone.Contains(appointment))
				this.watchedAlone.Add(appointment);
			if (this.reminderTimer == null)
			{
				this.reminderTimer = new System.Windows.Forms.Timer { Interval = 1000 };
				this.reminderTimer.Tick += (sender, e) => this.CheckAppointmentReminders();
				this.reminderTimer.Start();
			}
		}

		/// <summary>An appointment added to the calendar's appointments is checked with them.</summary>
		internal void UnwatchReminder(Appointment appointment)
		{
			this.watchedAlone.Remove(appointment);
		}

		protected override void Dispose(bool disposing)
		{
			if (disposing && this.reminderTimer != null)
			{
				this.reminderTimer.Dispose();
				this.reminderTimer = null;
			}
			base.Dispose(disposing);
		}

		/// <summary>Raised before the appointment dialog opens; a handler that cancels shows its own dialog.</summary>
		public event DisplayAppointmentDialogEventHandler BeforeDisplayAppointmentDialog;

		/// <summary>Whether appointments may recur (false by default): the appointment dialog offers Recurrence only then.</summary>
		public bool AllowRecurringAppointments { get; set; }

		/// <summary>How many activities (appointments, notes) the user may select; the stand-in only keeps it.</summary>
		public SelectType SelectTypeActivity { get; set; }

		private System.DateTime minDate = System.DateTime.MinValue, maxDate = System.DateTime.MaxValue;

		/// <summary>The earliest and latest dates the calendar offers; the views grey the days outside them.</summary>
		public System.DateTime MinDate { get { return this.minDate; } set { this.minDate = value; this.OnViewChanged(); } }
		public System.DateTime MaxDate { get { return this.maxDate; } set { this.maxDate = value; this.OnViewChanged(); } }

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

		/// <summary>Does what the Recurrence button of the appointment dialog does: raises BeforeDisplayAppointmentRecurrenceDialog;
		/// unless a handler cancels, shows the recurrence dialog for the series' pattern (a new one from the appointment's times
		/// when it does not recur): OK gives the appointment the pattern, Remove Recurrence takes it away.</summary>
		internal void DisplayAppointmentRecurrenceDialog(Appointment appointment)
		{
			DisplayAppointmentRecurrenceDialogEventArgs e = new DisplayAppointmentRecurrenceDialogEventArgs(appointment, appointment.Recurrence != null || appointment.RecurringAppointmentRoot != null);
			if (this.BeforeDisplayAppointmentRecurrenceDialog != null)
				this.BeforeDisplayAppointmentRecurrenceDialog(this, e);
			if (!e.Cancel)
			{
				Appointment series = appointment.RecurringAppointmentRoot ?? appointment;
				AppointmentRecurrence recurrence = series.Recurrence;
				if (recurrence == null)
				{
					recurrence = new AppointmentRecurrence();
					recurrence.InitializeFromAppointment(series);
				}
				RecurrenceDialogResult result;
				using (RecurrenceDialog2007 dialog = new RecurrenceDialog2007(series, recurrence, true, e.IsExistingRecurrence, recurrence.Variances.Count > 0))
				{
					dialog.ShowDialog();
					result = dialog.Result;
				}
				if (result == RecurrenceDialogResult.OK)
				{
					AppointmentRecurrence pattern = new AppointmentRecurrence();
					pattern.InitializeFrom(recurrence, false);
					series.Recurrence = pattern;
				}
				else if (result == RecurrenceDialogResult.RemoveRecurrence)
					series.Recurrence = null;
			}
			// The views show the occurrences of the recurrence set (or none for one removed).
			this.OnViewChanged();
		}

		/// <summary>Whether the date holds an appointment (or an occurrence), a holiday or a note.</summary>
		internal bool HasActivity(System.DateTime date)
		{
			return this.GetAppointmentsOfDay(date).Count > 0
				|| System.Linq.Enumerable.Any(this.Holidays, holiday => holiday.StartDate.Date <= date && date <= holiday.EndDate.Date)
				|| System.Linq.Enumerable.Any(this.Notes, note => note.Date.Date == date);
		}

		/// <summary>The appointments (and occurrences) the views list on the date: those starting in its logical day (from LogicalDayOffset after
		/// its midnight to that time the next day) or running into it from before; an all-day event by its calendar dates.</summary>
		internal System.Collections.Generic.List<Appointment> GetAppointmentsOfDay(System.DateTime date)
		{
			return this.GetShownAppointments(date.AddDays(-1), date.AddDays(2)).FindAll(appointment =>
			{
				System.DateTime dayStart = date.Date.Add(appointment.AllDayEvent ? System.TimeSpan.Zero : this.LogicalDayOffset);
				return appointment.StartDateTime >= dayStart ? appointment.StartDateTime < dayStart.AddDays(1) : appointment.EndDateTime > dayStart;
			});
		}

		/// <summary>The appointments the views show from start to end: each appointment, a recurring one by its occurrences instead.</summary>
		internal System.Collections.Generic.List<Appointment> GetShownAppointments(System.DateTime start, System.DateTime end)
		{
			System.Collections.Generic.List<Appointment> shown = new System.Collections.Generic.List<Appointment>();
			foreach (Appointment appointment in this.appointments)
			{
				if (appointment.IsRecurringAppointmentRoot)
					shown.AddRange(appointment.Recurrence.GetOccurrences(appointment, start, end));
				else
					shown.Add(appointment);
			}
			return shown;
		}

		/// <summary>The owner last made active in a view of the calendar (by a click in its part of the view).</summary>
		internal Owner LastActiveOwner { get; set; }

		/// <summary>Shows a new appointment for the times and the owner last made active in a view, as DisplayAppointmentDialog(appointment) does (saving it adds it); it is an all-day event only where AllowAllDayEvents.</summary>
		public void DisplayAppointmentDialog(System.DateTime startDateTime, System.DateTime endDateTime, bool allDayEvent)
		{
			Appointment appointment = new Appointment(startDateTime, endDateTime) { AllDayEvent = allDayEvent && this.AllowAllDayEvents };
			if (this.LastActiveOwner != null)
				appointment.Owner = this.LastActiveOwner;
			this.DisplayAppointmentDialog(appointment);
		}

		/// <summary>The first day of the week (by FirstDayOfWeek, else the culture's) that holds the date.</summary>
		public System.DateTime GetDateForFirstDayOfWeek(System.DateTime date)
		{
			int back = ((int)date.DayOfWeek - (int)this.FirstDayOfWeekResolved + 7) % 7;
			return date.Date.AddDays(-back);
		}

		/// <summary>Writes the week settings, the owners (with their colour, the working hours' back colour) and appointments (with their description and location) to the stream (as XML).</summary>
		public void Save(System.IO.Stream stream, CalendarInfoCategories categories)
		{
			System.Xml.Linq.XElement root = new System.Xml.Linq.XElement("CalendarInfo");
			if ((categories & CalendarInfoCategories.Settings) != 0)
				root.Add(new System.Xml.Linq.XAttribute("FirstDayOfWeek", this.FirstDayOfWeek), new System.Xml.Linq.XAttribute("WeekRule", this.WeekRule));
			if ((categories & CalendarInfoCategories.Owners) != 0)
				foreach (Owner owner in this.Owners)
					if (!owner.IsUnassigned)
						root.Add(new System.Xml.Linq.XElement("Owner", new System.Xml.Linq.XAttribute("Key", owner.Key), new System.Xml.Linq.XAttribute("Name", owner.Name ?? string.Empty), new System.Xml.Linq.XAttribute("Visible", owner.Visible),
							new System.Xml.Linq.XAttribute("Color", owner.HasWorkingHourTimeSlotAppearance ? System.Drawing.ColorTranslator.ToHtml(owner.WorkingHourTimeSlotAppearance.BackColor) : string.Empty)));
			if ((categories & CalendarInfoCategories.Appointments) != 0)
				foreach (Appointment appointment in this.Appointments)
					root.Add(new System.Xml.Linq.XElement("Appointment",
						new System.Xml.Linq.XAttribute("Start", appointment.StartDateTime.ToString("o")),
						new System.Xml.Linq.XAttribute("End", appointment.EndDateTime.ToString("o")),
						new System.Xml.Linq.XAttribute("AllDay", appointment.AllDayEvent),
						new System.Xml.Linq.XAttribute("Owner", appointment.OwnerKey ?? string.Empty),
						new System.Xml.Linq.XAttribute("Subject", appointment.Subject ?? string.Empty),
						new System.Xml.Linq.XAttribute("Description", appointment.Description ?? string.Empty),
						new System.Xml.Linq.XAttribute("Location", appointment.Location ?? string.Empty)));
			// The stream may hold more after this (the calendar look): the element is written on one line.
			byte[] bytes = System.Text.Encoding.UTF8.GetBytes(root.ToString(System.Xml.Linq.SaveOptions.DisableFormatting) + "\n");
			stream.Write(bytes, 0, bytes.Length);
		}

		/// <summary>Reads what Save wrote (one line of the stream), replacing the week settings (where written), the owners and appointments.</summary>
		public void Load(System.IO.Stream stream, CalendarInfoCategories categories)
		{
			System.Xml.Linq.XElement root = System.Xml.Linq.XElement.Parse(ReadLine(stream));
			// Before the owners, whose change has the main dialogs read the settings back into their options.
			if ((categories & CalendarInfoCategories.Settings) != 0 && root.Attribute("FirstDayOfWeek") != null)
			{
				this.FirstDayOfWeek = (FirstDayOfWeek)System.Enum.Parse(typeof(FirstDayOfWeek), (string)root.Attribute("FirstDayOfWeek"));
				this.WeekRule = (System.Globalization.CalendarWeekRule)System.Enum.Parse(typeof(System.Globalization.CalendarWeekRule), (string)root.Attribute("WeekRule"));
			}
			if ((categories & CalendarInfoCategories.Appointments) != 0)
				this.Appointments.Clear();
			if ((categories & CalendarInfoCategories.Owners) != 0)
			{
				this.Owners.Clear();
				foreach (System.Xml.Linq.XElement e in root.Elements("Owner"))
				{
					Owner owner = this.Owners.Add((string)e.Attribute("Key"), (string)e.Attribute("Name"));
					System.Drawing.Color color = System.Drawing.ColorTranslator.FromHtml((string)e.Attribute("Color"));
					if (!color.IsEmpty)
						owner.WorkingHourTimeSlotAppearance.BackColor = color;
					owner.Visible = (bool)e.Attribute("Visible");
				}
			}
			if ((categories & CalendarInfoCategories.Appointments) != 0)
				foreach (System.Xml.Linq.XElement e in root.Elements("Appointment"))
					this.Appointments.Add(new Appointment(System.DateTime.Parse((string)e.Attribute("Start"), null, System.Globalization.DateTimeStyles.RoundtripKind), System.DateTime.Parse((string)e.Attribute("End"), null, System.Globalization.DateTimeStyles.RoundtripKind))
					{
						AllDayEvent = (bool)e.Attribute("AllDay"),
						OwnerKey = (string)e.Attribute("Owner"),
						Subject = (string)e.Attribute("Subject"),
						Description = (string)e.Attribute("Description"),
						Location = (string)e.Attribute("Location")
					});
		}

		internal static string ReadLine(System.IO.Stream stream)
		{
			System.Collections.Generic.List<byte> bytes = new System.Collections.Generic.List<byte>();
			int b;
			while ((b = stream.ReadByte()) >= 0 && b != '\n')
				bytes.Add((byte)b);
			return System.Text.Encoding.UTF8.GetString(bytes.ToArray());
		}

		/// <summary>Writes the appointments to the stream as an iCalendar (RFC 5545) calendar of events.</summary>
		public static void ExportICalendar(Appointment[] appointments, System.IO.Stream stream)
		{
			System.IO.StreamWriter writer = new System.IO.StreamWriter(stream, new System.Text.UTF8Encoding(false));
			writer.NewLine = "\r\n";
			writer.WriteLine("BEGIN:VCALENDAR");
			writer.WriteLine("VERSION:2.0");
			writer.WriteLine("PRODID:-//Samples//Schedule//EN");
			foreach (Appointment appointment in appointments)
			{
				writer.WriteLine("BEGIN:VEVENT");
				writer.WriteLine("UID:" + System.Guid.NewGuid().ToString());
				if (appointment.AllDayEvent)
				{
					writer.WriteLine("DTSTART;VALUE=DATE:" + appointment.StartDateTime.ToString("yyyyMMdd"));
					writer.WriteLine("DTEND;VALUE=DATE:" + appointment.EndDateTime.ToString("yyyyMMdd"));
				}
				else
				{
					writer.WriteLine("DTSTART:" + appointment.StartDateTime.ToString("yyyyMMdd'T'HHmmss"));
					writer.WriteLine("DTEND:" + appointment.EndDateTime.ToString("yyyyMMdd'T'HHmmss"));
				}
				writer.WriteLine("SUMMARY:" + (appointment.Subject ?? string.Empty).Replace("\\", "\\\\").Replace(",", "\\,").Replace(";", "\\;"));
				writer.WriteLine("END:VEVENT");
			}
			writer.WriteLine("END:VCALENDAR");
			writer.Flush();
		}

		/// <summary>Raises BeforeDisplayAppointmentDialog; unless a handler cancels, shows the appointment in a modal dialog
		/// (the stand-in's: its subject as title; subject, start, end and description to edit; Save and Close, Cancel, and Recurrence where AllowRecurringAppointments).
		/// Save and Close validates the appointment (ValidateAppointment), shows the message left in the event, then saves
		/// (a new appointment is added to Appointments) or drops the edits as SaveChanges says, and closes the dialog as CloseDialog says.</summary>
		public void DisplayAppointmentDialog(Appointment appointment)
		{
			DisplayAppointmentDialogEventArgs e = new DisplayAppointmentDialogEventArgs(appointment);
			if (this.BeforeDisplayAppointmentDialog != null)
				this.BeforeDisplayAppointmentDialog(this, e);
			if (e.Cancel)
				return;
			if (appointment.RecurringAppointmentRoot != null)
			{
				// An occurrence: open it alone (it becomes a variance when saved) or its series (the recurring appointment).
				RecurrenceEditTypeDialogResult choice;
				using (RecurrenceEditTypeDialog ask = new RecurrenceEditTypeDialog(appointment, RecurrenceEditTypeDialogType.Open))
				{
					ask.ShowDialog();
					choice = ask.Result;
				}
				if (choice == RecurrenceEditTypeDialogResult.Cancel)
					return;
				if (choice == RecurrenceEditTypeDialogResult.Series)
					appointment = appointment.RecurringAppointmentRoot;
			}
			using (System.Windows.Forms.Form dialog = new System.Windows.Forms.Form())
			{
				dialog.Text = appointment.Subject;
				dialog.ClientSize = new System.Drawing.Size(360, 250);
				System.Windows.Forms.TextBox subject = new System.Windows.Forms.TextBox { Name = "subject", Bounds = new System.Drawing.Rectangle(80, 10, 270, 20) };
				System.Globalization.DateTimeFormatInfo format = System.Globalization.CultureInfo.CurrentCulture.DateTimeFormat;
				string dateTimeFormat = format.ShortDatePattern + " " + format.ShortTimePattern;
				System.Windows.Forms.DateTimePicker start = new System.Windows.Forms.DateTimePicker { Name = "start", Bounds = new System.Drawing.Rectangle(80, 40, 270, 20), Format = System.Windows.Forms.DateTimePickerFormat.Custom, CustomFormat = dateTimeFormat };
				System.Windows.Forms.DateTimePicker end = new System.Windows.Forms.DateTimePicker { Name = "end", Bounds = new System.Drawing.Rectangle(80, 70, 270, 20), Format = System.Windows.Forms.DateTimePickerFormat.Custom, CustomFormat = dateTimeFormat };
				System.Windows.Forms.TextBox description = new System.Windows.Forms.TextBox { Name = "description", Bounds = new System.Drawing.Rectangle(10, 100, 340, 105), Multiline = true };
				System.Windows.Forms.Button save = new System.Windows.Forms.Button { Name = "save", Text = "Save and Close", Bounds = new System.Drawing.Rectangle(10, 215, 110, 25) };
				System.Windows.Forms.Button cancel = new System.Windows.Forms.Button { Name = "cancel", Text = "Cancel", Bounds = new System.Drawing.Rectangle(125, 215, 80, 25), DialogResult = System.Windows.Forms.DialogResult.Cancel };
				System.Windows.Forms.Button recurrence = new System.Windows.Forms.Button { Name = "recurrence", Text = "Recurrence...", Bounds = new System.Drawing.Rectangle(250, 215, 100, 25) };
				string[] labels = { "Subject:", "Start time:", "End time:" };
				for (int i = 0; i < labels.Length; i++)
					dialog.Controls.Add(new System.Windows.Forms.Label { Text = labels[i], Bounds = new System.Drawing.Rectangle(10, 13 + 30 * i, 70, 20) });
				dialog.Controls.AddRange(new System.Windows.Forms.Control[] { subject, start, end, description, save, cancel, recurrence });
				dialog.CancelButton = cancel;
				System.Action show = () =>
				{
					subject.Text = appointment.Subject;
					start.Value = appointment.StartDateTime;
					end.Value = appointment.EndDateTime;
					description.Text = appointment.Description;
				};
				show();
				// An occurrence opened alone has no recurrence of its own.
				recurrence.Enabled = appointment.RecurringAppointmentRoot == null;
				recurrence.Visible = this.AllowRecurringAppointments;
				// A locked appointment can't be changed: it opens read-only.
				if (appointment.Locked)
					foreach (System.Windows.Forms.Control field in new System.Windows.Forms.Control[] { subject, start, end, description, save, recurrence })
						field.Enabled = false;
				recurrence.Click += (sender, args) =>
				{
					this.DisplayAppointmentRecurrenceDialog(appointment);
					// The recurrence dialog's time is the appointment's.
					start.Value = appointment.StartDateTime;
					end.Value = appointment.EndDateTime;
				};
				save.Click += (sender, args) =>
				{
					// An end before the start is refused; the dialog stays open.
					if (end.Value < start.Value)
					{
						System.Windows.Forms.MessageBox.Show(dialog, "The end time you entered occurs before the start time.", dialog.Text);
						return;
					}
					string oldSubject = appointment.Subject, oldDescription = appointment.Description;
					System.DateTime oldStart = appointment.StartDateTime, oldEnd = appointment.EndDateTime;
					Appointment root = appointment.RecurringAppointmentRoot;
					AppointmentRecurrence series = root == null ? null : root.Recurrence;
					bool wasVariance = series != null && series.Variances.Contains(appointment);
					appointment.Subject = subject.Text;
					appointment.Description = description.Text;
					appointment.StartDateTime = start.Value;
					appointment.EndDateTime = end.Value;
					ValidateAppointmentEventArgs validate = new ValidateAppointmentEventArgs(appointment);
					if (!this.IsInLogicalDay(appointment.StartDateTime) || !this.IsInLogicalDay(appointment.EndDateTime))
						validate.Message = string.Format("The appointment's times fall outside the logical day ({0:t} to {1:t}).", System.DateTime.Today.Add(this.LogicalDayOffset), System.DateTime.Today.Add(this.LogicalDayOffset + this.LogicalDayDuration));
					this.OnValidateAppointment(validate);
					if (!string.IsNullOrEmpty(validate.Message))
						System.Windows.Forms.MessageBox.Show(dialog, validate.Message);
					if (validate.SaveChanges && series != null && !series.Variances.Contains(appointment))
						series.Variances.Add(appointment);
					else if (validate.SaveChanges && root == null && !this.Appointments.Contains(appointment))
						this.Appointments.Add(appointment);
					else if (!validate.SaveChanges)
					{
						appointment.Subject = oldSubject;
						appointment.Description = oldDescription;
						appointment.StartDateTime = oldStart;
						appointment.EndDateTime = oldEnd;
						// Edits not saved leave an occurrence as it was: a plain one stays one.
						if (series != null && !wasVariance)
							series.Variances.Remove(appointment);
					}
					this.OnViewChanged();
					if (validate.CloseDialog)
						dialog.DialogResult = System.Windows.Forms.DialogResult.OK;
					else
						show();
				};
				dialog.ShowDialog();
			}
		}

		/// <summary>Whether the time falls in a logical day (one starting LogicalDayOffset after a midnight and lasting LogicalDayDuration).</summary>
		private bool IsInLogicalDay(System.DateTime time)
		{
			for (int days = -1; days <= 1; days++)
			{
				System.DateTime dayStart = time.Date.AddDays(days).Add(this.LogicalDayOffset);
				if (time >= dayStart && time <= dayStart.Add(this.LogicalDayDuration))
					return true;
			}
			return false;
		}

		/// <summary>Raised when an appointment is saved from its dialog.</summary>
		public event ValidateAppointmentEventHandler ValidateAppointment;

		protected virtual void OnValidateAppointment(ValidateAppointmentEventArgs e)
		{
			if (this.ValidateAppointment != null)
				this.ValidateAppointment(this, e);
		}

		private System.TimeSpan logicalDayOffset, logicalDayDuration = System.TimeSpan.FromDays(1);

		/// <summary>When the calendar's day begins, measured from midnight (negative: on the day before), less than a day either way; the views show the new day.</summary>
		public System.TimeSpan LogicalDayOffset
		{
			get { return this.logicalDayOffset; }
			set
			{
				if (value.Duration() >= System.TimeSpan.FromDays(1))
					throw new System.ArgumentOutOfRangeException("value", value, "The LogicalDayOffset must be less than 24 hours either way.");
				this.logicalDayOffset = value;
				this.OnViewChanged();
			}
		}

		/// <summary>How long the calendar's day lasts, at most 24 hours; the views show the new day.</summary>
		public System.TimeSpan LogicalDayDuration
		{
			get { return this.logicalDayDuration; }
			set
			{
				if (value > System.TimeSpan.FromDays(1))
					throw new System.ArgumentOutOfRangeException("value", value, "The LogicalDayDuration cannot be more than 24 hours.");
				this.logicalDayDuration = value;
				this.OnViewChanged();
			}
		}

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

		/// <summary>The day the calendar's views show as active (today's at first); a move to another date raises AfterActiveDayChanged.</summary>
		public Day ActiveDay
		{
			get { return this.activeDay; }
			set
			{
				bool changed = (this.activeDay == null) != (value == null) || (value != null && value.Date != this.activeDay.Date);
				this.activeDay = value;
				if (changed)
					this.OnViewChanged();
				if (changed && this.EventManager.IsEnabled(CalendarInfoEventIds.AfterActiveDayChanged) && this.AfterActiveDayChanged != null)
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

		private FirstDayOfWeek firstDayOfWeek = FirstDayOfWeek.Default;

		/// <summary>The day the weeks start on (Default: the culture's); the views lay their weeks out again from it.</summary>
		public FirstDayOfWeek FirstDayOfWeek
		{
			get { return this.firstDayOfWeek; }
			set
			{
				this.firstDayOfWeek = value;
				this.OnViewChanged();
			}
		}

		/// <summary>Raised when what the views show changed: the selected or active day, the first day of the week, the appointments.</summary>
		internal event System.EventHandler ViewChanged;

		internal void OnViewChanged()
		{
			if (this.ViewChanged != null)
				this.ViewChanged(this, System.EventArgs.Empty);
		}
		private System.Globalization.CalendarWeekRule weekRule = System.Globalization.CalendarWeekRule.FirstDay;

		/// <summary>Which week is the year's first (numbering the weeks the views show).</summary>
		public System.Globalization.CalendarWeekRule WeekRule
		{
			get { return this.weekRule; }
			set
			{
				this.weekRule = value;
				this.OnViewChanged();
			}
		}
		public SelectType SelectTypeDay { get; set; }

		private DaysOfWeekCollection daysOfWeek;
		private DaysOfMonthCollection daysOfMonth;
		private DaysOfYearCollection daysOfYear;
		private WeeksOfYearCollection weeksOfYear;
		private MonthsOfYearCollection monthsOfYear;
		private readonly System.Collections.Generic.Dictionary<System.DateTime, Day> days = new System.Collections.Generic.Dictionary<System.DateTime, Day>();
		private readonly System.Collections.Generic.Dictionary<System.DateTime, Week> weeks = new System.Collections.Generic.Dictionary<System.DateTime, Week>();
		private readonly System.Collections.Generic.Dictionary<int, Month> months = new System.Collections.Generic.Dictionary<int, Month>();
		private readonly System.Collections.Generic.Dictionary<int, Year> years = new System.Collections.Generic.Dictionary<int, Year>();

		public DaysOfWeekCollection DaysOfWeek { get { return this.daysOfWeek; } }
		public DaysOfMonthCollection DaysOfMonth { get { return this.daysOfMonth; } }
		public DaysOfYearCollection DaysOfYear { get { return this.daysOfYear; } }
		public WeeksOfYearCollection WeeksOfYear { get { return this.weeksOfYear; } }
		public MonthsOfYearCollection MonthsOfYear { get { return this.monthsOfYear; } }

		/// <summary>The calendar's day of the date (made on first use when create is set, else null until then).</summary>
		public Day GetDay(System.DateTime date, bool create)
		{
			Day day;
			if (!this.days.TryGetValue(date.Date, out day) && create)
				this.days[date.Date] = day = new Day(date) { CalendarInfo = this };
			return day;
		}

		/// <summary>The calendar's week starting on the date (made on first use).</summary>
		internal Week GetWeek(System.DateTime firstDate)
		{
			Week week;
			if (!this.weeks.TryGetValue(firstDate.Date, out week))
				this.weeks[firstDate.Date] = week = new Week(firstDate) { CalendarInfo = this };
			return week;
		}

		/// <summary>The calendar's month (made on first use).</summary>
		internal Month GetMonth(int yearNumber, int monthNumber)
		{
			Month month;
			if (!this.months.TryGetValue(yearNumber * 100 + monthNumber, out month))
				this.months[yearNumber * 100 + monthNumber] = month = new Month(yearNumber, monthNumber) { CalendarInfo = this };
			return month;
		}

		/// <summary>The calendar's year (made on first use).</summary>
		public Year GetYear(int yearNumber)
		{
			Year year;
			if (!this.years.TryGetValue(yearNumber, out year))
				this.years[yearNumber] = year = new Year(yearNumber) { CalendarInfo = this };
			return year;
		}

		/// <summary>Every day, week, month and year enabled again and the week settings back to their defaults.</summary>
		public void Reset()
		{
			this.daysOfWeek = new DaysOfWeekCollection { CalendarInfo = this };
			this.daysOfMonth = new DaysOfMonthCollection { CalendarInfo = this };
			this.daysOfYear = new DaysOfYearCollection { CalendarInfo = this };
			this.weeksOfYear = new WeeksOfYearCollection { CalendarInfo = this };
			this.monthsOfYear = new MonthsOfYearCollection { CalendarInfo = this };
			this.days.Clear();
			this.weeks.Clear();
			this.months.Clear();
			this.years.Clear();
			this.FirstDayOfWeek = FirstDayOfWeek.Default;
			this.WeekRule = System.Globalization.CalendarWeekRule.FirstDay;
			this.SelectTypeDay = SelectType.Default;
		}
	}
}
