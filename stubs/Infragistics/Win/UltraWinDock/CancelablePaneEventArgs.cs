// Stand-in for the vendor control library (not its code): data of a dock manager event about a pane that the handler may cancel.
using System.ComponentModel;

namespace Infragistics.Win.UltraWinDock
{
	public class CancelablePaneEventArgs : CancelEventArgs
	{
		public CancelablePaneEventArgs(DockablePaneBase pane)
		{
			this.Pane = pane;
		}

		public DockablePaneBase Pane { get; private set; }
	}
}
