// Stand-in for the vendor control library (not its code): handles an explorer bar event with ItemDragOverEventArgs.
namespace Infragistics.Win.UltraWinExplorerBar
{
	public delegate void ItemDragOverEventHandler(object sender, ItemDragOverEventArgs e);
}
