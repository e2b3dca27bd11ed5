// Stand-in for the vendor control library (not its code): handles an explorer bar event with GroupDroppedEventArgs.
namespace Infragistics.Win.UltraWinExplorerBar
{
	public delegate void GroupDroppedEventHandler(object sender, GroupDroppedEventArgs e);
}
