// Stand-in for the vendor control library (not its code): where a scroll bar shows its arrow buttons.
namespace Infragistics.Win.UltraWinScrollBar
{
	public enum ScrollBarArrowStyle
	{
		Default,
		OneAtEachEnd,
		BothAtLeftTop,
		BothAtRightBottom,
	}
}
