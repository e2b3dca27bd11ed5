// Stand-in for the vendor control library (not its code): handler of a tree's AfterSelect event.
namespace Infragistics.Win.UltraWinTree
{
	public delegate void AfterNodeSelectEventHandler(object sender, SelectEventArgs e);
}
