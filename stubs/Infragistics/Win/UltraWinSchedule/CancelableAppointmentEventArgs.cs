// Stand-in for the vendor control library (not its code): an appointment event that the handler can cancel.
using System.ComponentModel;

namespace Infragistics.Win.UltraWinSchedule
{
	public class CancelableAppointmentEventArgs : CancelEventArgs
	{
		public CancelableAppointmentEventArgs(Appointment appointment)
		{
			this.Appointment = appointment;
		}

		public Appointment Appointment { get; private set; }
	}
}
