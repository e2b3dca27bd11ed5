// Stand-in for the vendor control library (not its code): how an explorer bar item shows that the mouse is over it.
namespace Infragistics.Win.UltraWinExplorerBar
{
	public enum ItemHotTrackStyle
	{
		Default,
		None,
		HighlightText,
		HighlightEntireItem
	}
}
