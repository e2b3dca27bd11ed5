// Stand-in for the vendor control library (not its code): the month view schedule control.
namespace Infragistics.Win.UltraWinSchedule
{
	public class UltraMonthViewSingle : UltraMonthViewSingleBase
	{
		public int VisibleWeeks { get; set; }
		public WeekHeaderDisplayStyle WeekHeaderDisplayStyle { get; set; }
	}
}
