// Stand-in for the vendor control library (not its code): the handler of tree events after a node changed (activated, checked, label edited).
namespace Infragistics.Win.UltraWinTree
{
	public delegate void AfterNodeChangedEventHandler(object sender, NodeEventArgs e);
}
