// Stand-in for the vendor control library (not its code): which dates a schedule print document prints.
namespace Infragistics.Win.UltraWinSchedule
{
	public enum SchedulePrintRange
	{
		All,
		Specified
	}
}
