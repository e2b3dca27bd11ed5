// Stand-in for the vendor control library (not its code): handler of the AppointmentDataError event.
namespace Infragistics.Win.UltraWinSchedule
{
	public delegate void AppointmentDataErrorEventHandler(object sender, AppointmentDataErrorEventArgs e);
}
