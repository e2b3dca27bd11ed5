// Stand-in for the vendor control library (not its code): the appointment whose recurrence dialog is about to open; a handler can cancel the calendar's own dialog.
using System.ComponentModel;

namespace Infragistics.Win.UltraWinSchedule
{
	public class DisplayAppointmentRecurrenceDialogEventArgs : CancelEventArgs
	{
		public DisplayAppointmentRecurrenceDialogEventArgs(Appointment appointment, bool isExistingRecurrence)
		{
			this.Appointment = appointment;
			this.IsExistingRecurrence = isExistingRecurrence;
		}

		public Appointment Appointment { get; private set; }

		/// <summary>Whether the appointment already recurs.</summary>
		public bool IsExistingRecurrence { get; private set; }

		/// <summary>Whether the dialog offers a recurrence with no end date.</summary>
		public bool AllowNoEndDate { get; set; }
	}
}
