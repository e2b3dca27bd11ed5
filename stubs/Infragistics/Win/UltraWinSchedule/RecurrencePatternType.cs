// Stand-in for the vendor control library (not its code): how a recurrence's pattern is given.
namespace Infragistics.Win.UltraWinSchedule
{
	public enum RecurrencePatternType
	{
		Calculated,
		Dates,
		Occurrence
	}
}
