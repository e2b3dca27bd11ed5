// Stand-in for the vendor control library (not its code): data of a dock manager event about a control pane (activation).
namespace Infragistics.Win.UltraWinDock
{
	public class ControlPaneEventArgs : System.EventArgs
	{
		public ControlPaneEventArgs(DockableControlPane pane)
		{
			this.Pane = pane;
		}

		public DockableControlPane Pane { get; private set; }
	}
}
