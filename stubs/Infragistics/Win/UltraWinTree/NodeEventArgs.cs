// Stand-in for the vendor control library (not its code): event data naming one tree node.
using System;

namespace Infragistics.Win.UltraWinTree
{
	public class NodeEventArgs : EventArgs
	{
		public NodeEventArgs(UltraTreeNode node)
		{
			this.TreeNode = node;
		}

		public UltraTreeNode TreeNode { get; private set; }
	}
}
