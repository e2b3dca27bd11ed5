// Stand-in for the vendor control library (not its code): the day a calendar week starts on (Default: the culture's).
namespace Infragistics.Win.UltraWinSchedule
{
	public enum FirstDayOfWeek
	{
		Sunday = 0,
		Monday = 1,
		Tuesday = 2,
		Wednesday = 3,
		Thursday = 4,
		Friday = 5,
		Saturday = 6,
		Default = 7
	}
}
