// Stand-in for the vendor control library (not its code): the units of a timeline view's date interval.
namespace Infragistics.Win.UltraWinSchedule
{
	public enum DateIntervalUnits
	{
		// 343's VB sample sets 1440 (a day's minutes) where its C# twin 342 names Days.
		Days = 1440,
		Weeks,
		Months,
		Years,
	}
}
