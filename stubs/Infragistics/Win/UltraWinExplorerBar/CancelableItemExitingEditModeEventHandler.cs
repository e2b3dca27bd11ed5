// Stand-in for the vendor control library (not its code): handles an explorer bar event with CancelableItemExitingEditModeEventArgs.
namespace Infragistics.Win.UltraWinExplorerBar
{
	public delegate void CancelableItemExitingEditModeEventHandler(object sender, CancelableItemExitingEditModeEventArgs e);
}
