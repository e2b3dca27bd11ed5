// Stand-in for the vendor control library (not its code): how the recurrence dialog was closed.
namespace Infragistics.Win.UltraWinSchedule
{
	public enum RecurrenceDialogResult
	{
		Cancel,
		Ok,
		RemoveRecurrence,
	}
}
