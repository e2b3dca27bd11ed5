// Stand-in for the vendor control library (not its code): handles a cancelable appointment event.
namespace Infragistics.Win.UltraWinSchedule
{
	public delegate void CancelableAppointmentEventHandler(object sender, CancelableAppointmentEventArgs e);
}
