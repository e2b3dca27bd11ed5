// Stand-in for the vendor control library (not its code): what expands or collapses an explorer bar's navigation pane.
namespace Infragistics.Win.UltraWinExplorerBar
{
	public enum NavigationPaneExpansionMode
	{
		OnButtonClick,
		OnSizeChanged,
		OnButtonClickOrSizeChanged
	}
}
