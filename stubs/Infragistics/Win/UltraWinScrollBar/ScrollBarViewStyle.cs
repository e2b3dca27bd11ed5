// Stand-in for the vendor control library (not its code): the look of scroll bars.
namespace Infragistics.Win.UltraWinScrollBar
{
	public enum ScrollBarViewStyle
	{
		Default,
		Standard,
		Office2007,
		Office2013,
		Office2010,
	}
}
