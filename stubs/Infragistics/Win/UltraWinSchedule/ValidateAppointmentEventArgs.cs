// Stand-in for the vendor control library (not its code): an appointment about to be saved from its dialog; handlers may change it, set the message shown and whether it is saved and the dialog closed.
namespace Infragistics.Win.UltraWinSchedule
{
	public class ValidateAppointmentEventArgs : System.EventArgs
	{
		public ValidateAppointmentEventArgs(Appointment appointment)
		{
			this.Appointment = appointment;
			this.Message = string.Empty;
			this.SaveChanges = true;
			this.CloseDialog = true;
		}

		public Appointment Appointment { get; private set; }
		public string Message { get; set; }
		public bool SaveChanges { get; set; }
		public bool CloseDialog { get; set; }
	}
}
