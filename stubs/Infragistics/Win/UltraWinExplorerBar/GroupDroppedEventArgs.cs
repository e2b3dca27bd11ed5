// Stand-in for the vendor control library (not its code): the group that was dropped.
namespace Infragistics.Win.UltraWinExplorerBar
{
	public class GroupDroppedEventArgs : System.EventArgs
	{
		public GroupDroppedEventArgs(UltraExplorerBarGroup group)
		{
			this.Group = group;
		}

		public UltraExplorerBarGroup Group { get; private set; }
	}
}
