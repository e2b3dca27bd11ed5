// Stand-in for the vendor control library (not its code): an interval of days, weeks, months or years in a timeline view's header.
namespace Infragistics.Win.UltraWinSchedule
{
	public class DateInterval : DateTimeInterval
	{
	}
}
