// Stand-in for the vendor control library (not its code): the nodes selected after a selection change.
using System;

namespace Infragistics.Win.UltraWinTree
{
	public class SelectEventArgs : EventArgs
	{
		public SelectEventArgs(SelectedNodesCollection newSelections)
		{
			this.NewSelections = newSelections;
		}

		public SelectedNodesCollection NewSelections { get; private set; }
	}
}
