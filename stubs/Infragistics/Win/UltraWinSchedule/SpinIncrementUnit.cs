// Stand-in for the vendor control library (not its code): the unit a calendar combo's spin buttons step by.
namespace Infragistics.Win.UltraWinSchedule
{
	public enum SpinIncrementUnit
	{
		Days,
		Weeks,
		Months,
		Years,
		/// <summary>The same as Days.</summary>
		Day = Days
	}
}
