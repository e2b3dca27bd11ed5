// Stand-in for the vendor control library (not its code): handler of an explorer bar's SelectedGroupChanged event.
namespace Infragistics.Win.UltraWinExplorerBar
{
	public delegate void SelectedGroupChangedEventHandler(object sender, GroupEventArgs e);
}
