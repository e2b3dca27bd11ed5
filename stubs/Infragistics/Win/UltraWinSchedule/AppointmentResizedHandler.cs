// Stand-in for the vendor control library (not its code): handles the AppointmentResized event of a schedule control.
namespace Infragistics.Win.UltraWinSchedule
{
	public delegate void AppointmentResizedHandler(object sender, AppointmentResizedEventArgs e);
}
