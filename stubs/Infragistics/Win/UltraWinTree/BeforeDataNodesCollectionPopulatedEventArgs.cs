// Stand-in for the vendor control library (not its code): the nodes collection the tree is about to fill from a bound list.
using System;

namespace Infragistics.Win.UltraWinTree
{
	public class BeforeDataNodesCollectionPopulatedEventArgs : EventArgs
	{
		public BeforeDataNodesCollectionPopulatedEventArgs(TreeNodesCollection nodes)
		{
			this.Nodes = nodes;
		}

		public TreeNodesCollection Nodes { get; private set; }
	}
}
