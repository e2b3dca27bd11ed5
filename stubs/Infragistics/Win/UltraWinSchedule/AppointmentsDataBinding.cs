// Stand-in for the vendor control library (not its code): how a calendar's appointments are bound to a data source.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinSchedule
{
	/// <summary>
	/// Each row of the bound list becomes an appointment of the calendar (its member fields giving the subject, times,
	/// owner ...), raising AppointmentDataInitialized; a row without valid times raises AppointmentDataError (what its handler mends on the appointment goes back to the row;
	/// one left unmended keeps its appointment's last valid times and isn't asked about again while its times stay). The
	/// appointments are made again when the binding, a member or the list changes (a series keeps its recurrence). The
	/// other way round, an appointment added to the calendar adds a row (the list's AddNew), one removed removes its row,
	/// and a change of a bound appointment's subject, description, times, all-day flag, owner or recurrence goes to its
	/// row's member field.
	/// </summary>
	public class AppointmentsDataBinding
	{
		private readonly List<Appointment> bound = new List<Appointment>();
		private IBindingList listWatched;
		/// <summary>Set while the binding writes to the list (its own changes make no appointments again) or makes the appointments.</summary>
		private bool writing, binding;
		/// <summary>Set while the list tells of a change.</summary>
		private bool listChanging;
		/// <summary>The data-error fixes to write to their rows once the list's change is over.</summary>
		private readonly List<Action> fixes = new List<Action>();
		/// <summary>The rows whose data error was declined, each with the start and end it had then (they are not asked about again).</summary>
		private readonly Dictionary<object, Tuple<object, object>> declined = new Dictionary<object, Tuple<object, object>>();
		private string subjectMember, descriptionMember, startDateTimeMember, endDateTimeMember, allDayEventMember, ownerKeyMember;

		public Control BindingContextControl { get; set; }

		/// <summary>The calendar the appointments are made in.</summary>
		internal UltraCalendarInfo CalendarInfo { get; set; }

		private object dataSource;

		/// <summary>The list bound (setting it makes the appointments again).</summary>
		public object DataSource
		{
			get { return this.dataSource; }
			set
			{
				this.dataSource = value;
				this.Bind();
			}
		}

		public string DataMember { get; private set; }

		public string SubjectMember { get { return this.subjectMember; } set { this.subjectMember = value; this.Bind(); } }
		public string DescriptionMember { get { return this.descriptionMember; } set { this.descriptionMember = value; this.Bind(); } }
		public string StartDateTimeMember { get { return this.startDateTimeMember; } set { this.startDateTimeMember = value; this.Bind(); } }
		public string EndDateTimeMember { get { return this.endDateTimeMember; } set { this.endDateTimeMember = value; this.Bind(); } }
		public string AllDayEventMember { get { return this.allDayEventMember; } set { this.allDayEventMember = value; this.Bind(); } }
		public string OwnerKeyMember { get { return this.ownerKeyMember; } set { this.ownerKeyMember = value; this.Bind(); } }
		public string ReminderEnabledMember { get; set; }
		public string ReminderIntervalMember { get; set; }
		public string ReminderUnitsMember { get; set; }
		public string RecurrenceIdMember { get; set; }
		public string RecurrenceMember { get; set; }
		public string OriginalStartDateTimeMember { get; set; }
		public string AllPropertiesMember { get; set; }
		public string DataKeyMember { get; set; }

		public void SetDataBinding(object dataSource, string dataMember)
		{
			this.dataSource = dataSource;
			this.DataMember = dataMember;
			this.Bind();
		}

		/// <summary>The value of the member field of the row (null for none or DBNull).</summary>
		internal static object Value(PropertyDescriptorCollection properties, object row, string member)
		{
			if (string.IsNullOrEmpty(member))
				return null;
			PropertyDescriptor property = properties.Find(member, true);
			object value = property == null ? null : property.GetValue(row);
			return value is DBNull ? null : value;
		}

		private void OnListChanged(object sender, ListChangedEventArgs e)
		{
			if (this.writing)
				return;
			bool was = this.listChanging;
			this.listChanging = true;
			try
			{
				this.Bind();
			}
			finally
			{
				this.listChanging = was;
				if (!was && this.fixes.Count > 0 && System.Threading.SynchronizationContext.Current != null)
					System.Threading.SynchronizationContext.Current.Post(state => this.WriteFixes(), null);
			}
		}

		/// <summary>Writes the data-error fixes to their rows, unless the list tells of a change again (it posts them when that is over).</summary>
		private void WriteFixes()
		{
			if (this.listChanging)
				return;
			Action[] pending = this.fixes.ToArray();
			this.fixes.Clear();
			foreach (Action fix in pending)
				fix();
		}

		/// <summary>Writes the value (DBNull for none in a data row) to the member field of the bound appointment's row.</summary>
		internal void WriteValue(Appointment appointment, string member, object value)
		{
			object row = appointment.BindingListObject;
			PropertyDescriptor property = this.binding || row == null || string.IsNullOrEmpty(member) ? null : TypeDescriptor.GetProperties(row).Find(member, true);
			if (property == null || property.IsReadOnly)
				return;
			if (value == null && row is System.Data.DataRowView)
				value = DBNull.Value;
			this.Write(() => property.SetValue(row, value));
		}

		/// <summary>Does the write to the list with the list's changes ignored (they make no appointments again).</summary>
		private void Write(Action write)
		{
			bool was = this.writing;
			this.writing = true;
			try
			{
				write();
			}
			finally
			{
				this.writing = was;
			}
		}

		/// <summary>An appointment added to the calendar (not made from a row) gets a new row of the list, holding its fields.</summary>
		internal void OnAppointmentAdded(Appointment appointment)
		{
			IBindingList list = this.listWatched;
			if (this.binding || list == null || !list.AllowNew || appointment.BindingListObject != null || appointment.RecurringAppointmentRoot != null)
				return;
			this.Write(() =>
			{
				object row = list.AddNew();
				appointment.BindingListObject = row;
				this.WriteValue(appointment, this.subjectMember, appointment.Subject);
				this.WriteValue(appointment, this.descriptionMember, appointment.Description);
				this.WriteValue(appointment, this.startDateTimeMember, appointment.StartDateTime);
				this.WriteValue(appointment, this.endDateTimeMember, appointment.EndDateTime);
				this.WriteValue(appointment, this.allDayEventMember, appointment.AllDayEvent);
				this.WriteValue(appointment, this.ownerKeyMember, string.IsNullOrEmpty(appointment.OwnerKey) ? null : appointment.OwnerKey);
				if (appointment.Recurrence != null)
					this.WriteRecurrence(appointment);
				ICancelAddNew adding = list as ICancelAddNew;
				if (adding != null)
					adding.EndNew(list.IndexOf(row));
				else if (row is IEditableObject)
					((IEditableObject)row).EndEdit();
				appointment.BindingListIndex = list.IndexOf(row);
				this.bound.Add(appointment);
			});
		}

		/// <summary>A bound appointment removed from the calendar removes its row (the rows after it move up).</summary>
		internal void OnAppointmentRemoved(Appointment appointment)
		{
			IBindingList list = this.listWatched;
			if (this.binding || list == null || !this.bound.Remove(appointment))
				return;
			this.Write(() =>
			{
				int index = list.IndexOf(appointment.BindingListObject);
				if (index >= 0)
					list.RemoveAt(index);
			});
			appointment.BindingListObject = null;
			appointment.BindingListIndex = -1;
			foreach (Appointment other in this.bound)
				other.BindingListIndex = list.IndexOf(other.BindingListObject);
		}

		/// <summary>Writes the bound appointment's recurrence (its pattern and range as they are now) to its row's RecurrenceMember
		/// field, DBNull for none, keeping the appointments.</summary>
		internal void WriteRecurrence(Appointment appointment)
		{
			object value = null;
			AppointmentRecurrence recurrence = appointment.Recurrence;
			if (recurrence != null)
			{
				System.IO.MemoryStream stream = new System.IO.MemoryStream();
				System.IO.BinaryWriter writer = new System.IO.BinaryWriter(stream);
				writer.Write((int)recurrence.PatternFrequency);
				writer.Write(recurrence.PatternInterval);
				writer.Write((int)recurrence.PatternDaysOfWeek);
				writer.Write(recurrence.PatternDayOfMonth);
				writer.Write(recurrence.PatternMonthOfYear);
				writer.Write((int)recurrence.RangeLimit);
				writer.Write(recurrence.RangeMaxOccurrences);
				writer.Write(recurrence.RangeStartDate.Ticks);
				writer.Write(recurrence.RangeEndDate.Ticks);
				writer.Write(recurrence.OccurrenceStartTime.Ticks);
				writer.Write(recurrence.OccurrenceDuration.Ticks);
				writer.Flush();
				value = stream.ToArray();
			}
			this.WriteValue(appointment, this.RecurrenceMember, value);
		}

		/// <summary>Makes the calendar's bound appointments again from the list's rows.</summary>
		private void Bind()
		{
			UltraCalendarInfo calendar = this.CalendarInfo;
			if (calendar == null || this.DataSource == null || string.IsNullOrEmpty(this.startDateTimeMember) || string.IsNullOrEmpty(this.endDateTimeMember))
				return;
			IList list = ListBindingHelper.GetList(this.DataSource, this.DataMember) as IList;
			if (this.listWatched != null)
				this.listWatched.ListChanged -= this.OnListChanged;
			this.listWatched = list as IBindingList;
			if (this.listWatched != null)
				this.listWatched.ListChanged += this.OnListChanged;
			this.binding = true;
			try
			{
				// The recurrence a row's series has (its field holds it) stays the series' when the appointments are made again.
				Dictionary<object, AppointmentRecurrence> recurrences = new Dictionary<object, AppointmentRecurrence>();
				Dictionary<object, Appointment> previous = new Dictionary<object, Appointment>();
				foreach (Appointment appointment in this.bound)
				{
					previous[RowOf(appointment.BindingListObject)] = appointment;
					if (appointment.Recurrence != null)
						recurrences[RowOf(appointment.BindingListObject)] = appointment.Recurrence;
					calendar.Appointments.Remove(appointment);
				}
				this.bound.Clear();
				if (list == null)
					return;
				PropertyDescriptorCollection properties = ListBindingHelper.GetListItemProperties(list);
				for (int i = 0; i < list.Count; i++)
				{
					object row = list[i];
					object start = Value(properties, row, this.startDateTimeMember);
					object end = Value(properties, row, this.endDateTimeMember);
					Appointment appointment = new Appointment(start is DateTime ? (DateTime)start : DateTime.MinValue, end is DateTime ? (DateTime)end : DateTime.MinValue);
					appointment.Subject = Value(properties, row, this.subjectMember) as string;
					appointment.Description = Value(properties, row, this.descriptionMember) as string;
					appointment.AllDayEvent = Value(properties, row, this.allDayEventMember) as bool? ?? false;
					appointment.OwnerKey = Value(properties, row, this.ownerKeyMember) as string ?? string.Empty;
					AppointmentRecurrence recurrence;
					if (Value(properties, row, this.RecurrenceMember) != null && recurrences.TryGetValue(RowOf(row), out recurrence))
					{
						// The copy is made before the appointment gets it, so that the appointment keeps the row's times.
						AppointmentRecurrence copy = new AppointmentRecurrence();
						copy.InitializeFrom(recurrence, true);
						appointment.Recurrence = copy;
					}
					appointment.BindingListIndex = i;
					appointment.BindingListObject = row;
					if (!(start is DateTime) || !(end is DateTime) || (DateTime)end < (DateTime)start)
					{
						string subject = appointment.Subject;
						DateTime startTime = appointment.StartDateTime, endTime = appointment.EndDateTime;
						Tuple<object, object> times = Tuple.Create(start, end), declinedTimes;
						if (!this.declined.TryGetValue(RowOf(row), out declinedTimes) || !declinedTimes.Equals(times))
							calendar.OnAppointmentDataError(new AppointmentDataErrorEventArgs(appointment, "The row at " + i + " has no valid start and end times."));
						// Declined (the handler fixed no time): the appointment keeps the times of the row's last valid values.
						if (appointment.StartDateTime == startTime && appointment.EndDateTime == endTime)
						{
							Appointment old;
							this.declined[RowOf(row)] = times;
							if (previous.TryGetValue(RowOf(row), out old))
							{
								appointment.StartDateTime = old.StartDateTime;
								appointment.EndDateTime = old.EndDateTime;
								startTime = old.StartDateTime;
								endTime = old.EndDateTime;
							}
						}
						// What the handler fixed on the appointment goes to its row, so that failed data is not left in the list; while
						// the list tells of a change (it takes no other then), once that is over.
						Action fix = () =>
						{
							bool was = this.binding;
							this.binding = false;
							if (appointment.Subject != subject)
								this.WriteValue(appointment, this.subjectMember, appointment.Subject);
							if (appointment.StartDateTime != startTime)
								this.WriteValue(appointment, this.startDateTimeMember, appointment.StartDateTime);
							if (appointment.EndDateTime != endTime)
								this.WriteValue(appointment, this.endDateTimeMember, appointment.EndDateTime);
							this.binding = was;
						};
						if (this.listChanging && System.Threading.SynchronizationContext.Current != null)
							this.fixes.Add(() => { if (this.bound.Contains(appointment)) fix(); });
						else
							fix();
					}
					else
						this.declined.Remove(RowOf(row));
					calendar.OnAppointmentDataInitialized(new AppointmentDataInitializedEventArgs(appointment));
					calendar.Appointments.Add(appointment);
					this.bound.Add(appointment);
				}
			}
			finally
			{
				this.binding = false;
			}
		}

		/// <summary>The row a list object stands for (a data row's view stands for the data row).</summary>
		private static object RowOf(object listObject)
		{
			System.Data.DataRowView view = listObject as System.Data.DataRowView;
			return view != null ? view.Row : listObject;
		}
	}
}
