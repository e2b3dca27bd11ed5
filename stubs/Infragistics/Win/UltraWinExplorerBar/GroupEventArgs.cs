// Stand-in for the vendor control library (not its code): the group an explorer bar event is about.
namespace Infragistics.Win.UltraWinExplorerBar
{
	public class GroupEventArgs : System.EventArgs
	{
		public GroupEventArgs(UltraExplorerBarGroup group)
		{
			this.Group = group;
		}

		public UltraExplorerBarGroup Group { get; private set; }
	}
}
