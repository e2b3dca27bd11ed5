// Stand-in for the vendor control library (not its code): handles an explorer bar event with ItemDroppedEventArgs.
namespace Infragistics.Win.UltraWinExplorerBar
{
	public delegate void ItemDroppedEventHandler(object sender, ItemDroppedEventArgs e);
}
