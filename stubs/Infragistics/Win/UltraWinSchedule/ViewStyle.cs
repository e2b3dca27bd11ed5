// Stand-in for the vendor control library (not its code): the overall look of the schedule controls.
namespace Infragistics.Win.UltraWinSchedule
{
	public enum ViewStyle
	{
		Default,
		Standard,
		Office2007,
		Office2003,
		// 343's VB sample sets 4 where its C# twin 342 names Office2010.
		Office2010,
		Office2000,
		VisualStudio2005,
		Office2013
	}
}
