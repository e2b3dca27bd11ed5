// Stand-in for the vendor control library (not its code): data of a dock manager event about a pane.
using System;

namespace Infragistics.Win.UltraWinDock
{
	public class PaneEventArgs : EventArgs
	{
		public PaneEventArgs(DockablePaneBase pane)
		{
			this.Pane = pane;
		}

		public DockablePaneBase Pane { get; private set; }
	}
}
