// Stand-in for the vendor control library (not its code): the context menu an explorer bar is about to show (cancelable).
namespace Infragistics.Win.UltraWinExplorerBar
{
	public class CancelableContextMenuInitializingEventArgs : System.ComponentModel.CancelEventArgs
	{
	}
}
