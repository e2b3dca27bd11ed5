// Stand-in for the vendor control library (not its code): which times an appointment shows in the month and week views.
namespace Infragistics.Win.UltraWinSchedule
{
	public enum TimeDisplayStyleEnum
	{
		None,
		StartAndEndTime,
	}
}
