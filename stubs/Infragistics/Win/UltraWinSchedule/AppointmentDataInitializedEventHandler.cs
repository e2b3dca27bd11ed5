// Stand-in for the vendor control library (not its code): handler of the AppointmentDataInitialized event.
namespace Infragistics.Win.UltraWinSchedule
{
	public delegate void AppointmentDataInitializedEventHandler(object sender, AppointmentDataInitializedEventArgs e);
}
