// Stand-in for the vendor control library (not its code): how a group pane arranges its child panes.
namespace Infragistics.Win.UltraWinDock
{
	public enum ChildPaneStyle
	{
		Default,
		HorizontalSplit,
		VerticalSplit,
		TabGroup,
		SlidingGroup
	}
}
