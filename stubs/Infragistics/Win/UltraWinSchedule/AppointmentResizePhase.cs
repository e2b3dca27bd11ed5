// Stand-in for the vendor control library (not its code): the phase of an appointment resize.
namespace Infragistics.Win.UltraWinSchedule
{
	public enum AppointmentResizePhase
	{
		Beginning,
		Moving,
		Ending,
	}
}
