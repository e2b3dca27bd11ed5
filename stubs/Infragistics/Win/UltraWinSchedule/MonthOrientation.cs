// Stand-in for the vendor control library (not its code): the order in which a multi-month calendar lays out its months.
namespace Infragistics.Win.UltraWinSchedule
{
	public enum MonthOrientation
	{
		DownThenAcross = 0,
		AcrossThenDown = 1
	}
}
