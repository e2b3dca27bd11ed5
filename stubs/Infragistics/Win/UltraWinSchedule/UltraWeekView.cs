// Stand-in for the vendor control library (not its code): the week view schedule control.
namespace Infragistics.Win.UltraWinSchedule
{
	public class UltraWeekView : UltraMonthViewSingleBase
	{
	}
}
