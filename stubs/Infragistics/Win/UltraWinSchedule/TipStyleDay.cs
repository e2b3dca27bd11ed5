// Stand-in for the vendor control library (not its code): what the tooltip of a day shows.
namespace Infragistics.Win.UltraWinSchedule
{
	public enum TipStyleDay
	{
		Default = -1,
		None = 0,
		ShowActivity = 1
	}
}
