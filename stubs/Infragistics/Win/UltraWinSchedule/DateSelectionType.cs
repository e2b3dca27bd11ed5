// Stand-in for the vendor control library (not its code): whether a calendar combo picks a day, or a whole week or month.
namespace Infragistics.Win.UltraWinSchedule
{
	public enum DateSelectionType
	{
		Default = 0,
		Day = 1,
		Week = 2,
		Month = 3
	}
}
