// Stand-in for the vendor control library (not its code): handles an explorer bar's ContextMenuInitializing event.
namespace Infragistics.Win.UltraWinExplorerBar
{
	public delegate void CancelableContextMenuInitializingEventHandler(object sender, CancelableContextMenuInitializingEventArgs e);
}
