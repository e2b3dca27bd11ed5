// Stand-in for the vendor control library (not its code): an interval of minutes or hours in a timeline view's header.
namespace Infragistics.Win.UltraWinSchedule
{
	public class TimeInterval : DateTimeInterval
	{
	}
}
