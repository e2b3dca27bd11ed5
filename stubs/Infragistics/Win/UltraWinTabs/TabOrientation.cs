// Stand-in for the vendor control library (not its code): the side and end of a tab control the tabs start at.
namespace Infragistics.Win.UltraWinTabs
{
	public enum TabOrientation
	{
		TopLeft,
		TopRight,
		BottomLeft,
		BottomRight,
		LeftTop,
		LeftBottom,
		RightTop,
		RightBottom,
		LeftTopVertical,
	}
}
