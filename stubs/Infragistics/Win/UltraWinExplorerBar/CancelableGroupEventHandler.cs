// Stand-in for the vendor control library (not its code): handles an explorer bar event with CancelableGroupEventArgs.
namespace Infragistics.Win.UltraWinExplorerBar
{
	public delegate void CancelableGroupEventHandler(object sender, CancelableGroupEventArgs e);
}
