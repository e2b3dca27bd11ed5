// Stand-in for the vendor control library (not its code): the selected appointments of a calendar; a change raises AfterSelectedAppointmentsChange.
using System.Collections;
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinSchedule
{
	public class SelectedAppointmentsCollection : IEnumerable<Appointment>
	{
		private readonly List<Appointment> appointments = new List<Appointment>();
		private readonly UltraCalendarInfo calendarInfo;

		internal SelectedAppointmentsCollection(UltraCalendarInfo calendarInfo)
		{
			this.calendarInfo = calendarInfo;
		}

		public int Count
		{
			get { return this.appointments.Count; }
		}

		public Appointment this[int index]
		{
			get { return this.appointments[index]; }
		}

		public void Add(Appointment appointment)
		{
			if (this.appointments.Contains(appointment))
				return;
			this.appointments.Add(appointment);
			this.calendarInfo.OnAfterSelectedAppointmentsChange();
		}

		public void Clear()
		{
			if (this.appointments.Count == 0)
				return;
			this.appointments.Clear();
			this.calendarInfo.OnAfterSelectedAppointmentsChange();
		}

		public bool Contains(Appointment appointment)
		{
			return this.appointments.Contains(appointment);
		}

		public IEnumerator<Appointment> GetEnumerator()
		{
			return this.appointments.GetEnumerator();
		}

		IEnumerator IEnumerable.GetEnumerator()
		{
			return this.GetEnumerator();
		}
	}
}
