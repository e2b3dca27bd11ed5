// Stand-in for the vendor control library (not its code): which parts of a calendar look are saved or loaded.
namespace Infragistics.Win.UltraWinSchedule
{
	[System.Flags]
	public enum CalendarLookCategories
	{
		None = 0,
		ViewStyle = 1,
		All = ViewStyle
	}
}
