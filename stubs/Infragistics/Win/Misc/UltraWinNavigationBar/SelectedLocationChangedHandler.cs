// Stand-in for the vendor control library (not its code): handler of a navigation bar event.
namespace Infragistics.Win.Misc.UltraWinNavigationBar
{
	public delegate void SelectedLocationChangedHandler(object sender, SelectedLocationChangedEventArgs e);
}
