// Stand-in for the vendor control library (not its code): the time ranges of a time slot setting (e.g. its working hours).
namespace Infragistics.Win.UltraWinSchedule
{
	public class TimeRangesCollection : System.Collections.ObjectModel.Collection<TimeRange>
	{
	}
}
