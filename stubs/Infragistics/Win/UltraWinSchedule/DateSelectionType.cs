// Stand-in for the vendor control library (not its code): whether a calendar combo picks a day, or a whole week or month.
namespace Infragistics.Win.UltraWinSchedule
{
	public enum DateSelectionType
	{
		Day = 0,
		Week = 1,
		Month = 2,
		None = 3
	}
}
