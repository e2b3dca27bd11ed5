// Stand-in for the vendor control library (not its code): how the weekly print style lays out a week.
namespace Infragistics.Win.UltraWinSchedule
{
	public enum WeeklyLayoutStyle
	{
		WeekView,
		DayView
	}
}
