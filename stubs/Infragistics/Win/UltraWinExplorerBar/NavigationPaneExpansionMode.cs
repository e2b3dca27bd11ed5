// Stand-in for the vendor control library (not its code): what expands or collapses an explorer bar's navigation pane.
namespace Infragistics.Win.UltraWinExplorerBar
{
	public enum NavigationPaneExpansionMode
	{
		OnSizeChanged,
		// 055's VB menu control sets 1 where its C# twin in 371 names OnButtonClick.
		OnButtonClick,
		OnButtonClickOrSizeChanged
	}
}
