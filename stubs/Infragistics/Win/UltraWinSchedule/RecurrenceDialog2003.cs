// Stand-in for the vendor control library (not its code): edits the recurrence of an appointment (a plain dialog: the appointment's time, the pattern and its range, Save, Cancel, Remove Recurrence).
namespace Infragistics.Win.UltraWinSchedule
{
	public class RecurrenceDialog2003 : RecurrenceDialogBase
	{
		public RecurrenceDialog2003(Appointment appointment, AppointmentRecurrence recurrence, bool allowNoEndDate, bool isExistingRecurrence, bool hasVariances)
			: base(appointment, recurrence, "Save", RecurrenceDialogResult.Save, isExistingRecurrence, allowNoEndDate)
		{
		}
	}
}
