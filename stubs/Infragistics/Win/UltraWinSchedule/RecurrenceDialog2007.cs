// Stand-in for the vendor control library (not its code): edits the recurrence of an appointment (a plain dialog: the appointment's time, the pattern and its range, OK, Cancel, Remove Recurrence).
namespace Infragistics.Win.UltraWinSchedule
{
	public class RecurrenceDialog2007 : RecurrenceDialogBase
	{
		public RecurrenceDialog2007(Appointment appointment, AppointmentRecurrence recurrence, bool showRecurrence, bool hasRecurrence, bool hasVariances)
			: base(appointment, recurrence, "OK", RecurrenceDialogResult.OK, hasRecurrence, true)
		{
		}
	}
}
