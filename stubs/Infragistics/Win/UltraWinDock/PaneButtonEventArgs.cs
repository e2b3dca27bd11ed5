// Stand-in for the vendor control library (not its code): data of a click on a button of a pane's caption.
namespace Infragistics.Win.UltraWinDock
{
	public class PaneButtonEventArgs : PaneEventArgs
	{
		public PaneButtonEventArgs(DockablePaneBase pane, PaneButton button) : base(pane)
		{
			this.Button = button;
		}

		public PaneButton Button { get; private set; }
	}
}
