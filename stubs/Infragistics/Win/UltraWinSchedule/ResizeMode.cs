// Stand-in for the vendor control library (not its code): how a multi-month calendar answers a change of its size.
namespace Infragistics.Win.UltraWinSchedule
{
	public enum ResizeMode
	{
		Default = 0,
		ChangeMonthDimensions = 1,
		ChangeDaySize = 2,
		Dynamic = 3,
		Fixed = 4,
		Height = 5
	}
}
