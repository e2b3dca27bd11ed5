// Stand-in for the vendor control library (not its code): what a date button of a calendar combo does with its date.
namespace Infragistics.Win.UltraWinSchedule
{
	public enum DateButtonAction
	{
		None = 0,
		ActivateDay = 1,
		SelectDay = 2
	}
}
