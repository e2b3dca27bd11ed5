// Stand-in for the vendor control library (not its code): data after a check state change has been carried to related nodes.
using System;
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinTree
{
	public class AfterCheckSynchronizationCompleteEventArgs : EventArgs
	{
		public AfterCheckSynchronizationCompleteEventArgs(IList<UltraTreeNode> affectedNodes)
		{
			this.AffectedNodes = affectedNodes;
		}

		public IList<UltraTreeNode> AffectedNodes { get; private set; }
	}
}
