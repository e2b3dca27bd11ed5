// Stand-in for the vendor control library (not its code): the appointment being resized and the phase of the resize.
using System.ComponentModel;

namespace Infragistics.Win.UltraWinSchedule
{
	public class AppointmentResizingEventArgs : CancelEventArgs
	{
		public AppointmentResizingEventArgs(Appointment appointment, AppointmentResizePhase phase)
		{
			this.Appointment = appointment;
			this.Phase = phase;
		}

		public Appointment Appointment { get; private set; }
		public AppointmentResizePhase Phase { get; private set; }
	}
}
