// Stand-in for the vendor control library (not its code): the appointment that was resized.
using System;

namespace Infragistics.Win.UltraWinSchedule
{
	public class AppointmentResizedEventArgs : EventArgs
	{
		public AppointmentResizedEventArgs(Appointment appointment)
		{
			this.Appointment = appointment;
		}

		public Appointment Appointment { get; private set; }

		/// <summary>Whether the appointment's subject is edited in place after the resize.</summary>
		public bool EnterEditMode { get; set; }
	}
}
