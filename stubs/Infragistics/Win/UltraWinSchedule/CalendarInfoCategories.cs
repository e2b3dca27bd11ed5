// Stand-in for the vendor control library (not its code): which parts of a calendar info are saved or loaded.
namespace Infragistics.Win.UltraWinSchedule
{
	[System.Flags]
	public enum CalendarInfoCategories
	{
		None = 0,
		Appointments = 1,
		Owners = 2,
		All = Appointments | Owners
	}
}
