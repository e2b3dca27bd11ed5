// Stand-in for the vendor control library (not its code): the appointment whose dialog is about to open; a handler can cancel the calendar's own dialog.
using System.ComponentModel;

namespace Infragistics.Win.UltraWinSchedule
{
	public class DisplayAppointmentDialogEventArgs : CancelEventArgs
	{
		public DisplayAppointmentDialogEventArgs(Appointment appointment)
		{
			this.Appointment = appointment;
		}

		public Appointment Appointment { get; private set; }
	}
}
