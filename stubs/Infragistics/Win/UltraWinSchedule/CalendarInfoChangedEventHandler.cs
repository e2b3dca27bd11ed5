// Stand-in for the vendor control library (not its code): the handler of the calendar info's CalendarInfoChanged event.
namespace Infragistics.Win.UltraWinSchedule
{
	public delegate void CalendarInfoChangedEventHandler(object sender, CalendarInfoChangedEventArgs e);
}
