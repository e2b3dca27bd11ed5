// Stand-in for the vendor control library (not its code): what the user is about to do with an occurrence of a recurring appointment.
namespace Infragistics.Win.UltraWinSchedule
{
	public enum RecurrenceEditTypeDialogType
	{
		Open,
		Delete,
	}
}
