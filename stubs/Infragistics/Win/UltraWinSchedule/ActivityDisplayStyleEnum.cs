// Stand-in for the vendor control library (not its code): which activities the week and month views show in a day.
namespace Infragistics.Win.UltraWinSchedule
{
	[System.Flags]
	public enum ActivityDisplayStyleEnum
	{
		None = 0,
		Appointments = 1,
		Notes = 2,
		Holidays = 4,
		All = Appointments | Notes | Holidays
	}
}
