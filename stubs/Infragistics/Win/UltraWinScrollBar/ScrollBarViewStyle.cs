// Stand-in for the vendor control library (not its code): the look of scroll bars.
namespace Infragistics.Win.UltraWinScrollBar
{
	public enum ScrollBarViewStyle
	{
		Default,
		Standard,
		Office2007,
		Office2013,
		// 077 starts its view style combo at 6, the Office 2010 look its other combos start at.
		Office2010 = 6,
	}
}
