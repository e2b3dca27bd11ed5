// Stand-in for the vendor control library (not its code): the handler of the calendar info's BeforeSelectedDateRangeChange event.
namespace Infragistics.Win.UltraWinSchedule
{
	public delegate void BeforeSelectedDateRangeChangeEventHandler(object sender, BeforeSelectedDateRangeChangeEventArgs e);
}
