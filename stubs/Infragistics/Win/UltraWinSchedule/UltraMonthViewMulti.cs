// Stand-in for the vendor control library (not its code): the multi-month calendar control.
namespace Infragistics.Win.UltraWinSchedule
{
	public class UltraMonthViewMulti : UltraScheduleControlBase
	{
	}
}
