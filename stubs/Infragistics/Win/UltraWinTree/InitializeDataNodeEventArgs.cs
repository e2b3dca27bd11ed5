// Stand-in for the vendor control library (not its code): a node the tree made for a bound list item.
using System;

namespace Infragistics.Win.UltraWinTree
{
	public class InitializeDataNodeEventArgs : EventArgs
	{
		public InitializeDataNodeEventArgs(UltraTreeNode node, bool reinitialize)
		{
			this.Node = node;
			this.Reinitialize = reinitialize;
		}

		public UltraTreeNode Node { get; private set; }
		public bool Reinitialize { get; private set; }
	}
}
