// Stand-in for the vendor control library (not its code): handles the AppointmentsDragging event of a schedule control.
namespace Infragistics.Win.UltraWinSchedule
{
	public delegate void AppointmentsDraggingHandler(object sender, AppointmentsDraggingEventArgs e);
}
