// Stand-in for the vendor control library (not its code): handles the validation of an appointment being saved.
namespace Infragistics.Win.UltraWinSchedule
{
	public delegate void ValidateAppointmentEventHandler(object sender, ValidateAppointmentEventArgs e);
}
