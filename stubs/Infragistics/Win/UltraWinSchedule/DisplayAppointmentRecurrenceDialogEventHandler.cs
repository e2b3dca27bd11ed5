// Stand-in for the vendor control library (not its code): handler of the calendar's BeforeDisplayAppointmentRecurrenceDialog event.
namespace Infragistics.Win.UltraWinSchedule
{
	public delegate void DisplayAppointmentRecurrenceDialogEventHandler(object sender, DisplayAppointmentRecurrenceDialogEventArgs e);
}
