// Stand-in for the vendor control library (not its code): handles an explorer bar event with CancelableGroupExitingEditModeEventArgs.
namespace Infragistics.Win.UltraWinExplorerBar
{
	public delegate void CancelableGroupExitingEditModeEventHandler(object sender, CancelableGroupExitingEditModeEventArgs e);
}
