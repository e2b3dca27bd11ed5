// Stand-in for the vendor control library (not its code): event data naming one tree node, with a cancel.
using System.ComponentModel;

namespace Infragistics.Win.UltraWinTree
{
	public class CancelableNodeEventArgs : CancelEventArgs
	{
		public CancelableNodeEventArgs(UltraTreeNode node)
		{
			this.TreeNode = node;
		}

		public UltraTreeNode TreeNode { get; private set; }
	}
}
