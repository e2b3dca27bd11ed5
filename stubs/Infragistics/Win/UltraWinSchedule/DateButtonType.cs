// Stand-in for the vendor control library (not its code): the date a date button of a calendar combo picks.
namespace Infragistics.Win.UltraWinSchedule
{
	public enum DateButtonType
	{
		Today = 0,
		Custom = 1
	}
}
