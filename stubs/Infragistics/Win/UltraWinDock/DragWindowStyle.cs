// Stand-in for the vendor control library (not its code): how a dragged pane is shown while it is moved.
namespace Infragistics.Win.UltraWinDock
{
	public enum DragWindowStyle
	{
		Default,
		Outline,
		OutlineWithIndicators,
		LayeredWindow,
		LayeredWindowWithIndicators,
	}
}
