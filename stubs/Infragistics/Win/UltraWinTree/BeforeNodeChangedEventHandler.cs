// Stand-in for the vendor control library (not its code): handler of a tree's cancelable node events (BeforeExpand).
namespace Infragistics.Win.UltraWinTree
{
	public delegate void BeforeNodeChangedEventHandler(object sender, CancelableNodeEventArgs e);
}
