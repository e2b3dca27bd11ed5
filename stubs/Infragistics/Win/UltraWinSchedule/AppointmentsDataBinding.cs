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
	/// owner ...), raising AppointmentDataInitialized; a row without valid times raises AppointmentDataError. The
	/// appointments are made again when the binding, a member or the list changes (the stand-in writes back only an appointment's
	/// recurrence).
	/// </summary>
	public class AppointmentsDataBinding
	{
		private readonly List<Appointment> bound = new List<Appointment>();
		private IBindingList listWatched;
		private bool writingRecurrence;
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
			if (!this.writingRecurrence)
				this.Bind();
		}

		/// <summary>Writes the bound appointment's recurrence (its pattern and range as they are now) to its row's RecurrenceMember
		/// field, DBNull for none, keeping the appointments.</summary>
		internal void WriteRecurrence(Appointment appointment)
		{
			PropertyDescriptor property = string.IsNullOrEmpty(this.RecurrenceMember) ? null : TypeDescriptor.GetProperties(appointment.BindingListObject).Find(this.RecurrenceMember, true);
			if (property == null)
				return;
			object value = DBNull.Value;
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
			this.writingRecurrence = true;
			try
			{
				property.SetValue(appointment.BindingListObject, value);
			}
			finally
			{
				this.writingRecurrence = false;
			}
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
			foreach (Appointment appointment in this.bound)
				calendar.Appointments.Remove(appointment);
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
				appointment.BindingListIndex = i;
				appointment.BindingListObject = row;
				if (!(start is DateTime) || !(end is DateTime) || (DateTime)end < (DateTime)start)
					calendar.OnAppointmentDataError(new AppointmentDataErrorEventArgs(appointment, "The row at " + i + " has no valid start and end times."));
				calendar.OnAppointmentDataInitialized(new AppointmentDataInitializedEventArgs(appointment));
				calendar.Appointments.Add(appointment);
				this.bound.Add(appointment);
			}
		}
	}
}
