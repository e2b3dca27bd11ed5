// Stand-in for the vendor control library (not its code): flags of a tree's current state (CurrentState), which its actions depend on.
using System;

namespace Infragistics.Win.UltraWinTree
{
	[Flags]
	public enum UltraTreeState : long
	{
		ActiveNode = 1,
		ActiveNodeExpandable = 2,
		ActiveNodeExpanded = 4,
		ActiveNodeSelected = 8,
		ActiveNodeHasParent = 16,
		FirstNode = 32,
		LastNode = 64,
		InEdit = 128,
		NodesSelected = 256,
	}
}
