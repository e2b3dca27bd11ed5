// Stand-in for the vendor control library (not its code): how a day-of-week header names the day.
namespace Infragistics.Win.UltraWinSchedule
{
	public enum DayOfWeekCaptionStyle
	{
		None = 0,
		FirstLetter = 1,
		ShortDescription = 2,
		LongDescription = 3
	}
}
