// Stand-in for the vendor control library (not its code): the appointments of a calendar.
using System.Collections.ObjectModel;

namespace Infragistics.Win.UltraWinSchedule
{
	public class AppointmentsCollection : Collection<Appointment>
	{
		private readonly UltraCalendarInfo calendarInfo;

		internal AppointmentsCollection(UltraCalendarInfo calendarInfo)
		{
			this.calendarInfo = calendarInfo;
		}

		protected override void InsertItem(int index, Appointment item)
		{
			if (this.calendarInfo != null)
				item.CalendarInfo = this.calendarInfo;
			base.InsertItem(index, item);
			if (this.calendarInfo != null)
			{
				// The calendar checks its appointments' reminders: this one is no longer watched alone.
				this.calendarInfo.UnwatchReminder(item);
				// A bound calendar's list gets a row for it.
				this.calendarInfo.DataBindingsForAppointments.OnAppointmentAdded(item);
				this.calendarInfo.OnViewChanged();
			}
		}

		protected override void RemoveItem(int index)
		{
			Appointment item = this[index];
			base.RemoveItem(index);
			if (this.calendarInfo != null)
			{
				// A bound appointment's row goes with it.
				this.calendarInfo.DataBindingsForAppointments.OnAppointmentRemoved(item);
				this.calendarInfo.OnViewChanged();
			}
		}

		/// <summary>Walks the appointments in order.</summary>
		public new AppointmentSubsetEnumerator GetEnumerator()
		{
			return new AppointmentSubsetEnumerator(base.GetEnumerator());
		}

		/// <summary>The appointments as an array.</summary>
		public Appointment[] All
		{
			get { return System.Linq.Enumerable.ToArray(this); }
		}

		/// <summary>Adds the appointment and returns it.</summary>
		public new Appointment Add(Appointment appointment)
		{
			base.Add(appointment);
			return appointment;
		}

		/// <summary>Adds an appointment at the time, as long as the default duration (half an hour).</summary>
		public Appointment Add(System.DateTime startDateTime, string subject)
		{
			return this.Add(startDateTime, startDateTime.AddMinutes(30), subject);
		}

		public Appointment Add(System.DateTime startDateTime, System.DateTime endDateTime, string subject)
		{
			return this.Add(new Appointment(startDateTime, endDateTime) { Subject = subject });
		}
	}
}
