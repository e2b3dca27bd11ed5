// Stand-in for the vendor control library (not its code): what one section of the tri-fold print style shows.
namespace Infragistics.Win.UltraWinSchedule
{
	public enum TriFoldSectionStyle
	{
		DayView,
		WeekView,
		MonthView,
		TaskList,
		Notes
	}
}
