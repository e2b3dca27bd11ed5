// Stand-in for the vendor control library (not its code): the element of an appointment in a day view (its context is the appointment).
namespace Infragistics.Win.UltraWinSchedule.DayView
{
	public class AppointmentUIElement : UIElement
	{
		public AppointmentUIElement(UIElement parent, Appointment appointment)
			: base(parent)
		{
			this.PrimaryContext = appointment;
		}
	}
}
