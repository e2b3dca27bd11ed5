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
		// 343's VB sample sets 2 (owners within a date, its comment says) where its C# twin 342 names GroupByOwners.
		GroupByOwners = OwnerWithinDate,
		TimeSlot,
		Owner,
		Date,
	}
}
