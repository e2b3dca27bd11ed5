// Stand-in for the vendor control library (not its code): data of the event raised when a dock manager initializes a control pane.
namespace Infragistics.Win.UltraWinDock
{
	public class InitializePaneEventArgs : System.EventArgs
	{
		public InitializePaneEventArgs(DockableControlPane pane)
		{
			this.Pane = pane;
		}

		public DockableControlPane Pane { get; private set; }
	}
}
