// Stand-in for the vendor control library (not its code): the arguments of InitializeContextMenu: the tab and the context menu about to show.
namespace Infragistics.Win.UltraWinTabbedMdi
{
	public class MdiTabContextMenuEventArgs : CancelableMdiTabEventArgs
	{
		public MdiTabContextMenuEventArgs(MdiTab tab, System.Windows.Forms.ContextMenu contextMenu) : base(tab)
		{
			this.ContextMenu = contextMenu;
		}

		public System.Windows.Forms.ContextMenu ContextMenu { get; private set; }
	}
}
