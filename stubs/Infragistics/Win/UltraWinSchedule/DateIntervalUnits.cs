// Stand-in for the vendor control library (not its code): the units of a timeline view's date interval.
namespace Infragistics.Win.UltraWinSchedule
{
	public enum DateIntervalUnits
	{
		Days,
		Weeks,
		Months,
		Years,
	}
}
