// Stand-in for the vendor control library (not its code): how the recurrence dialog was closed (Save and Remove are the 2003 dialog's names).
namespace Infragistics.Win.UltraWinSchedule
{
	public enum RecurrenceDialogResult
	{
		Cancel,
		OK,
		RemoveRecurrence,
		Save = OK,
		Remove = RemoveRecurrence,
	}
}
