// Stand-in for the vendor control library (not its code): what the close button of a tab group closes.
namespace Infragistics.Win.UltraWinDock
{
	public enum CloseButtonBehavior
	{
		Default,
		CloseActivePane,
		CloseTabGroup,
	}
}
