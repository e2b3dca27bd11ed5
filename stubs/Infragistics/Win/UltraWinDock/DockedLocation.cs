// Stand-in for the vendor control library (not its code): where a dock area pane sits.
namespace Infragistics.Win.UltraWinDock
{
	public enum DockedLocation
	{
		Floating,
		DockedLeft,
		DockedRight,
		DockedTop,
		DockedBottom
	}
}
