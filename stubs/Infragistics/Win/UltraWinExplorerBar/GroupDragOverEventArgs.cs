// Stand-in for the vendor control library (not its code): the group a dragged group is over.
namespace Infragistics.Win.UltraWinExplorerBar
{
	public class GroupDragOverEventArgs : System.EventArgs
	{
		public GroupDragOverEventArgs(UltraExplorerBarGroup group)
		{
			this.Group = group;
		}

		public UltraExplorerBarGroup Group { get; private set; }
	}
}
