// Stand-in for the vendor control library (not its code): an appointment of a calendar (times, subject, owner).
using System;

namespace Infragistics.Win.UltraWinSchedule
{
	public class Appointment
	{
		private Owner owner;

		public Appointment(DateTime startDateTime, DateTime endDateTime)
		{
			this.StartDateTime = startDateTime;
			this.EndDateTime = endDateTime;
		}

		private DateTime startDateTime, endDateTime;
		private string subject, description, ownerKey = string.Empty;
		private bool allDayEvent;

		// A bound appointment's times, texts and owner go to its row's member fields as they change.
		public DateTime StartDateTime { get { return this.startDateTime; } set { this.Vary(value != this.startDateTime); this.startDateTime = value; this.WriteToRow(b => b.StartDateTimeMember, value); } }

		/// <summary>The day the appointment starts on.</summary>
		public Day Day
		{
			get { return this.CalendarInfo != null ? this.CalendarInfo.GetDay(this.StartDateTime, true) : new Day(this.StartDateTime); }
		}
		public DateTime EndDateTime { get { return this.endDateTime; } set { this.Vary(value != this.endDateTime); this.endDateTime = value; this.WriteToRow(b => b.EndDateTimeMember, value); } }
		public string Subject { get { return this.subject; } set { this.Vary(value != this.subject); this.subject = value; this.WriteToRow(b => b.SubjectMember, value); } }
		public bool AllDayEvent { get { return this.allDayEvent; } set { this.Vary(value != this.allDayEvent); this.allDayEvent = value; this.WriteToRow(b => b.AllDayEventMember, value); } }
		public string Description { get { return this.description; } set { this.Vary(value != this.description); this.description = value; this.WriteToRow(b => b.DescriptionMember, value); } }

		/// <summary>An occurrence whose times or texts change (by code, as by a drag or a dialog) becomes a changed occurrence (a variance)
		/// of its series, which then keeps them; the series' own updates of its occurrences leave them plain occurrences.</summary>
		private void Vary(bool changed)
		{
			AppointmentRecurrence recurrence = this.RecurringAppointmentRoot == null ? null : this.RecurringAppointmentRoot.Recurrence;
			if (changed && recurrence != null && !recurrence.FollowingSeries && !recurrence.Variances.Contains(this))
				recurrence.Variances.Add(this);
			// The calendar's views draw the change at once, as IsRemoved does (they draw later, with the value set).
			if (changed && this.CalendarInfo != null && (recurrence == null || !recurrence.FollowingSeries))
				this.CalendarInfo.OnViewChanged();
		}

		/// <summary>Writes the value to the member field (of the calendar's appointments binding) of the bound appointment's row.</summary>
		private void WriteToRow(Func<AppointmentsDataBinding, string> member, object value)
		{
			if (this.BindingListObject != null && this.CalendarInfo != null)
				this.CalendarInfo.DataBindingsForAppointments.WriteValue(this, member(this.CalendarInfo.DataBindingsForAppointments), value);
		}
		public bool Locked { get; set; }
		public string Location { get; set; }
		public object Tag { get; set; }
		public System.Drawing.Color BarColor { get; set; }

		/// <summary>For an appointment made from a bound row, the row's position in the bound list; else -1.</summary>
		public int BindingListIndex { get; internal set; } = -1;

		/// <summary>For an appointment made from a bound row, the row (list object); else null.</summary>
		public object BindingListObject { get; internal set; }
		private Appearance appearance;

		/// <summary>The appointment's own appearance (made on first use), drawn over the look's.</summary>
		public Appearance Appearance
		{
			get { return this.appearance ?? (this.appearance = new Appearance()); }
			set { this.appearance = value; }
		}

		private AppointmentRecurrence recurrence;

		/// <summary>How the appointment recurs; null when it does not. A bound appointment's row gets it in its RecurrenceMember field.</summary>
		public AppointmentRecurrence Recurrence
		{
			get { return this.recurrence; }
			set
			{
				this.recurrence = value;
				if (value != null)
					value.Root = this;
				if (this.BindingListObject != null && this.CalendarInfo != null)
					this.CalendarInfo.DataBindingsForAppointments.WriteRecurrence(this);
			}
		}

		/// <summary>For an occurrence of a recurring appointment, the appointment that recurs; else null.</summary>
		public Appointment RecurringAppointmentRoot { get; set; }

		public bool IsRecurringAppointmentRoot
		{
			get { return this.Recurrence != null && this.RecurringAppointmentRoot == null; }
		}

		private bool isRemoved;

		/// <summary>Whether the occurrence was removed from its series; the calendar's views leave it out at once.</summary>
		public bool IsRemoved
		{
			get { return this.isRemoved; }
			set
			{
				this.isRemoved = value;
				if (this.CalendarInfo != null)
					this.CalendarInfo.OnViewChanged();
			}
		}

		private Reminder reminder;

		/// <summary>The appointment's reminder, made on first use.</summary>
		public Reminder Reminder
		{
			get { return this.reminder ?? (this.reminder = new Reminder()); }
			set { this.reminder = value; }
		}

		/// <summary>Whether the appointment has a reminder.</summary>
		public bool HasReminder
		{
			get { return this.reminder != null; }
		}

		/// <summary>The key of the owner; "" for the unassigned owner (no value in a bound row).</summary>
		public string OwnerKey
		{
			get { return this.ownerKey; }
			set
			{
				this.ownerKey = value;
				this.WriteToRow(b => b.OwnerKeyMember, string.IsNullOrEmpty(value) ? null : value);
			}
		}

		private UltraCalendarInfo calendarInfo;

		/// <summary>The calendar the appointment was added to (or given to: the calendar then watches its reminder too).</summary>
		public UltraCalendarInfo CalendarInfo
		{
			get { return this.calendarInfo; }
			set
			{
				this.calendarInfo = value;
				if (value != null)
					value.WatchReminder(this);
			}
		}

		/// <summary>The owner of OwnerKey in the calendar (the owner set, before the appointment is added to one).</summary>
		public Owner Owner
		{
			get { return this.CalendarInfo != null ? this.CalendarInfo.Owners[this.OwnerKey] : this.owner; }
			set
			{
				this.owner = value;
				this.OwnerKey = value == null ? string.Empty : value.Key;
			}
		}
	}
}
