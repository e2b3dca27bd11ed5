// Stand-in for the vendor control library (not its code): handles an explorer bar event with GroupDragOverEventArgs.
namespace Infragistics.Win.UltraWinExplorerBar
{
	public delegate void GroupDragOverEventHandler(object sender, GroupDragOverEventArgs e);
}
