// Stand-in for the vendor control library (not its code): which appearances of the date looks ResetDateLooks resets.
namespace Infragistics.Win.UltraWinSchedule
{
	[System.Flags]
	public enum LookObjects
	{
		None = 0,
		DayAppearance = 1,
		DayHeaderAppearance = 2,
		All = DayAppearance | DayHeaderAppearance,
	}
}
