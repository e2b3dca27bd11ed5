// Stand-in for the vendor control library (not its code): what a date button of a calendar combo does with its date.
namespace Infragistics.Win.UltraWinSchedule
{
	public enum DateButtonAction
	{
		ActivateDay = 0,
		SelectDay = 1
	}
}
