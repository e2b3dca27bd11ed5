// Stand-in for the vendor control library (not its code): handler of an explorer bar's SelectedGroupChanging event.
namespace Infragistics.Win.UltraWinExplorerBar
{
	public delegate void SelectedGroupChangingEventHandler(object sender, CancelableGroupEventArgs e);
}
