// Stand-in for the vendor control library (not its code): the arguments of the calendar info's BeforeSelectedDateRangeChange event.
namespace Infragistics.Win.UltraWinSchedule
{
	public class BeforeSelectedDateRangeChangeEventArgs : System.ComponentModel.CancelEventArgs
	{
	}
}
