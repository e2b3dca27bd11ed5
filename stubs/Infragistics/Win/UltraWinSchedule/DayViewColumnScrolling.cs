// Stand-in for the vendor control library (not its code): how a day view scrolls its columns.
namespace Infragistics.Win.UltraWinSchedule
{
	public enum DayViewColumnScrolling
	{
		ShowAll,
		OnePage,
		SmoothAndScroll,
		ViewDate,
		TwoOrMoreGroupsPerPage,
		DisplayPhysicalColumn,
	}
}
