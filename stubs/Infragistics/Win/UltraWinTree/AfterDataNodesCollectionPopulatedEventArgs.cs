// Stand-in for the vendor control library (not its code): the nodes collection the tree has filled from a bound list.
using System;

namespace Infragistics.Win.UltraWinTree
{
	public class AfterDataNodesCollectionPopulatedEventArgs : EventArgs
	{
		public AfterDataNodesCollectionPopulatedEventArgs(TreeNodesCollection nodes)
		{
			this.Nodes = nodes;
		}

		public TreeNodesCollection Nodes { get; private set; }
	}
}
