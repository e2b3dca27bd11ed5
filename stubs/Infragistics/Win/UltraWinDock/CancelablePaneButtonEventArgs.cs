// Stand-in for the vendor control library (not its code): data of a click on a button of a pane's caption, before it acts (the handler may cancel it).
namespace Infragistics.Win.UltraWinDock
{
	public class CancelablePaneButtonEventArgs : CancelablePaneEventArgs
	{
		public CancelablePaneButtonEventArgs(DockablePaneBase pane, PaneButton button) : base(pane)
		{
			this.Button = button;
		}

		public PaneButton Button { get; private set; }
	}
}
