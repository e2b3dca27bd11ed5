// Stand-in for the vendor control library (not its code): handles the AppointmentsDragDrop event of a schedule control.
namespace Infragistics.Win.UltraWinSchedule
{
	public delegate void AppointmentsDragDropHandler(object sender, AppointmentsDragDropEventArgs e);
}
