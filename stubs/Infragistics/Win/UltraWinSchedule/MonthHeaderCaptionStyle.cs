// Stand-in for the vendor control library (not its code): how a month header names the month.
namespace Infragistics.Win.UltraWinSchedule
{
	public enum MonthHeaderCaptionStyle
	{
		ShortDescription = 0,
		LongDescription = 1
	}
}
