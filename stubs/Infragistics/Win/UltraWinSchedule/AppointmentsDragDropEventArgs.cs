// Stand-in for the vendor control library (not its code): the appointments dropped by a drag.
using System;

namespace Infragistics.Win.UltraWinSchedule
{
	public class AppointmentsDragDropEventArgs : EventArgs
	{
		public AppointmentsDragDropEventArgs(ReadOnlyAppointmentsCollection appointments)
		{
			this.Appointments = appointments;
		}

		public ReadOnlyAppointmentsCollection Appointments { get; private set; }

		/// <summary>Whether the selection is cleared after the drop.</summary>
		public bool ClearSelectedAppointments { get; set; }
	}
}
