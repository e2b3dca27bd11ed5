// Stand-in for the vendor control library (not its code): handles the BeforeDisplayAppointmentDialog event of a calendar.
namespace Infragistics.Win.UltraWinSchedule
{
	public delegate void DisplayAppointmentDialogEventHandler(object sender, DisplayAppointmentDialogEventArgs e);
}
