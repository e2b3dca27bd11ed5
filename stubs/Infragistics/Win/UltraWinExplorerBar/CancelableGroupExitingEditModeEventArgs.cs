// Stand-in for the vendor control library (not its code): the group whose caption editing ends (cancelable).
namespace Infragistics.Win.UltraWinExplorerBar
{
	public class CancelableGroupExitingEditModeEventArgs : System.ComponentModel.CancelEventArgs
	{
		public CancelableGroupExitingEditModeEventArgs(UltraExplorerBarGroup group)
		{
			this.Group = group;
		}

		public UltraExplorerBarGroup Group { get; private set; }
	}
}
