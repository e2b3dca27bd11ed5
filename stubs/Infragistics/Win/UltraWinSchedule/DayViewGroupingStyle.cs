// Stand-in for the vendor control library (not its code): how a day view groups its columns by date and owner.
namespace Infragistics.Win.UltraWinSchedule
{
	public enum DayViewGroupingStyle
	{
		NoGrouping,
		DateWithinOwner,
		OwnerWithinDate,
		Grouped,
		Overlapped,
		ByOwner,
		GroupByOwners,
		TimeSlot,
		Owner,
		Date,
	}
}
