// Stand-in for the vendor control library (not its code): how a recurrence ends.
namespace Infragistics.Win.UltraWinSchedule
{
	public enum RecurrenceRangeLimit
	{
		NoLimit,
		LimitByNumberOfOccurrences,
		LimitByDate,
		SpecifiedNumberOfOccurrences,
		Count
	}
}
