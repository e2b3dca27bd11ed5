// Stand-in for the vendor control library (not its code): actions a tree performs on request (PerformAction), as its keyboard does.
namespace Infragistics.Win.UltraWinTree
{
	public enum UltraTreeAction
	{
		BeginEdit,
		EndEdit,
		NextNode,
		PrevNode,
		FirstNode,
		LastNode,
		ParentNode,
		ExpandNode,
		CollapseNode,
		ToggleExpansion,
		SelectActiveNode,
		DeleteNodes,
	}
}
