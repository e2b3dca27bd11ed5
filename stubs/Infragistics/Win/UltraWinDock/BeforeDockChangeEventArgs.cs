// Stand-in for the vendor control library (not its code): data of the event raised before a pane moves to another group (the handler may cancel the move).
namespace Infragistics.Win.UltraWinDock
{
	public class BeforeDockChangeEventArgs : CancelablePaneEventArgs
	{
		public BeforeDockChangeEventArgs(DockablePaneBase pane, DockableGroupPane parent, int index) : base(pane)
		{
			this.Parent = parent;
			this.Index = index;
		}

		/// <summary>The group the pane would move into.</summary>
		public DockableGroupPane Parent { get; private set; }
		public int Index { get; private set; }
	}
}
