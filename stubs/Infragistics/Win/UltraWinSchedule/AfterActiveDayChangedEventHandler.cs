// Stand-in for the vendor control library (not its code): handles the AfterActiveDayChanged event of the calendar.
namespace Infragistics.Win.UltraWinSchedule
{
	public delegate void AfterActiveDayChangedEventHandler(object sender, AfterActiveDayChangedEventArgs e);
}
