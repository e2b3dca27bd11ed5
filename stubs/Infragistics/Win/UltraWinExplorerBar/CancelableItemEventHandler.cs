// Stand-in for the vendor control library (not its code): handles an explorer bar event with CancelableItemEventArgs.
namespace Infragistics.Win.UltraWinExplorerBar
{
	public delegate void CancelableItemEventHandler(object sender, CancelableItemEventArgs e);
}
