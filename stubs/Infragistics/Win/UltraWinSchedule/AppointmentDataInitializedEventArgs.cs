// Stand-in for the vendor control library (not its code): data of the event raised for each appointment made from a bound row.
namespace Infragistics.Win.UltraWinSchedule
{
	public class AppointmentDataInitializedEventArgs : System.EventArgs
	{
		public AppointmentDataInitializedEventArgs(Appointment appointment)
		{
			this.Appointment = appointment;
		}

		public Appointment Appointment { get; private set; }
	}
}
