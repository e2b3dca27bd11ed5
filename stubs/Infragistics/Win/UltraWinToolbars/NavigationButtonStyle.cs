// Stand-in for the vendor control library (not its code): how a task pane toolbar shows its navigation buttons.
namespace Infragistics.Win.UltraWinToolbars
{
	public enum NavigationButtonStyle
	{
		Default,
		// 270's VB sample sets 1 where its C# twin 351 names List.
		List,
		Hidden,
		Standard,
	}
}
