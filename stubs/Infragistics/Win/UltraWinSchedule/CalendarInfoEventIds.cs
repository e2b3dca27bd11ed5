// Stand-in for the vendor control library (not its code): ids of the calendar events.
namespace Infragistics.Win.UltraWinSchedule
{
	public enum CalendarInfoEventIds
	{
		AfterSelectedAppointmentsChange,
		AfterActiveDayChanged,
		BeforeSelectedDateRangeChange,
		BeforeAppointmentActivated
	}
}
