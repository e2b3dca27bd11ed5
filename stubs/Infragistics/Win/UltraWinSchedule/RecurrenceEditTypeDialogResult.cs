// Stand-in for the vendor control library (not its code): the choice made in the recurrence edit type dialog.
namespace Infragistics.Win.UltraWinSchedule
{
	public enum RecurrenceEditTypeDialogResult
	{
		Cancel,
		Occurrence,
		Series,
	}
}
