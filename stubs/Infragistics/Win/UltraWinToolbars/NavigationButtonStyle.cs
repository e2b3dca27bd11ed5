// Stand-in for the vendor control library (not its code): how a task pane toolbar shows its navigation buttons.
namespace Infragistics.Win.UltraWinToolbars
{
	public enum NavigationButtonStyle
	{
		Default,
		Standard,
		Hidden,
		List,
	}
}
