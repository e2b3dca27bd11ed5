// Stand-in for the vendor control library (not its code): handles an explorer bar event with ItemEventArgs.
namespace Infragistics.Win.UltraWinExplorerBar
{
	public delegate void ItemEventHandler(object sender, ItemEventArgs e);
}
