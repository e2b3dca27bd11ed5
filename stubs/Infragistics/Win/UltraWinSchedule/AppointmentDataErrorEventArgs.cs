// Stand-in for the vendor control library (not its code): data of the event raised when a bound row does not make a valid appointment.
namespace Infragistics.Win.UltraWinSchedule
{
	public class AppointmentDataErrorEventArgs : System.EventArgs
	{
		public AppointmentDataErrorEventArgs(Appointment appointment, string errorText)
		{
			this.Appointment = appointment;
			this.ErrorText = errorText;
		}

		/// <summary>The appointment made from the row so far; a handler may mend it.</summary>
		public Appointment Appointment { get; private set; }
		public string ErrorText { get; private set; }
		public bool ShowMessageBox { get; set; } = true;
	}
}
