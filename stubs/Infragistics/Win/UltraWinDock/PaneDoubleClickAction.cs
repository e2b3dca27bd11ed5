// Stand-in for the vendor control library (not its code): what a double click on a pane's caption does.
namespace Infragistics.Win.UltraWinDock
{
	public enum PaneDoubleClickAction
	{
		Default,
		None,
		ToggleDockState,
	}
}
