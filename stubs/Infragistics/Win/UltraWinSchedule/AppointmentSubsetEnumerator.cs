// Stand-in for the vendor control library (not its code): walks the appointments of a collection (e.g. those GetAppointmentsInRange returns).
using System.Collections;
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinSchedule
{
	public class AppointmentSubsetEnumerator : IEnumerator<Appointment>
	{
		private readonly IEnumerator<Appointment> inner;

		internal AppointmentSubsetEnumerator(IEnumerator<Appointment> inner)
		{
			this.inner = inner;
		}

		public Appointment Current { get { return this.inner.Current; } }

		object IEnumerator.Current { get { return this.inner.Current; } }

		public bool MoveNext() { return this.inner.MoveNext(); }

		public void Reset() { this.inner.Reset(); }

		public void Dispose() { this.inner.Dispose(); }
	}
}
