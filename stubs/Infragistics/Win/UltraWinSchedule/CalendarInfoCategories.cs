// Stand-in for the vendor control library (not its code): which parts of a calendar info are saved or loaded.
namespace Infragistics.Win.UltraWinSchedule
{
	[System.Flags]
	public enum CalendarInfoCategories
	{
		None = 0,
		Appointments = 1,
		Owners = 2,
		/// <summary>The calendar's settings: its week settings (FirstDayOfWeek, WeekRule).</summary>
		Settings = 4,
		All = Appointments | Owners | Settings
	}
}
