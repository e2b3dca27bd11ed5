// Stand-in for the vendor control library (not its code): handles the AppointmentResizing event of a schedule control.
namespace Infragistics.Win.UltraWinSchedule
{
	public delegate void AppointmentResizingHandler(object sender, AppointmentResizingEventArgs e);
}
