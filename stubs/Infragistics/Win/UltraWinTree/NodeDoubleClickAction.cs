// Stand-in for the vendor control library (not its code): what a double click on a node does.
namespace Infragistics.Win.UltraWinTree
{
	public enum NodeDoubleClickAction
	{
		Default,
		None,
		ToggleExpansion,
		ToggleExpansionWhenExpansionIndicatorVisible,
	}
}
