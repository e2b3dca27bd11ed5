// Stand-in for the vendor control library (not its code): the phase of an appointment drag.
namespace Infragistics.Win.UltraWinSchedule
{
	public enum AppointmentDragPhase
	{
		Beginning,
		Moving,
		Ending,
	}
}
