// Stand-in for the vendor control library (not its code): the group a cancelable explorer bar event is about.
namespace Infragistics.Win.UltraWinExplorerBar
{
	public class CancelableGroupEventArgs : System.ComponentModel.CancelEventArgs
	{
		public CancelableGroupEventArgs(UltraExplorerBarGroup group)
		{
			this.Group = group;
		}

		public UltraExplorerBarGroup Group { get; private set; }
	}
}
