// Stand-in for the vendor control library (not its code): handles an explorer bar event with GroupEventArgs.
namespace Infragistics.Win.UltraWinExplorerBar
{
	public delegate void GroupEventHandler(object sender, GroupEventArgs e);
}
