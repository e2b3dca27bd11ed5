// Stand-in for the vendor control library (not its code): how a single-month view shows the weekend days.
namespace Infragistics.Win.UltraWinSchedule
{
	public enum WeekendDisplayStyleEnum
	{
		Full,
		Compressed,
		Hidden
	}
}
