// Stand-in for the vendor control library (not its code): which occurrence of a day in its month a recurrence falls on.
namespace Infragistics.Win.UltraWinSchedule
{
	public enum RecurrencePatternOccurrenceOfDayInMonth
	{
		None,
		First,
		Second,
		Third,
		Fourth,
		Last
	}
}
