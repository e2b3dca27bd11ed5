// Stand-in for the vendor control library (not its code): the buttons of a pane's caption.
namespace Infragistics.Win.UltraWinDock
{
	public enum PaneButton
	{
		Close,
		Pin,
		Maximize,
		Minimize,
		Menu,
	}
}
