// Stand-in for the vendor control library (not its code): the overall look of the schedule controls.
namespace Infragistics.Win.UltraWinSchedule
{
	public enum ViewStyle
	{
		Default,
		Office2010,
		Office2007,
		Office2003,
		Standard,
		Office2000,
		VisualStudio2005,
		Office2013
	}
}
