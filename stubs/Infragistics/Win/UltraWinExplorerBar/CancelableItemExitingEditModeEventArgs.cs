// Stand-in for the vendor control library (not its code): the item whose caption editing ends (cancelable).
namespace Infragistics.Win.UltraWinExplorerBar
{
	public class CancelableItemExitingEditModeEventArgs : System.ComponentModel.CancelEventArgs
	{
		public CancelableItemExitingEditModeEventArgs(UltraExplorerBarItem item)
		{
			this.Item = item;
		}

		public UltraExplorerBarItem Item { get; private set; }
	}
}
