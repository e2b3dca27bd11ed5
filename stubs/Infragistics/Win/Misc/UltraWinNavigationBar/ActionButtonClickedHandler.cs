// Stand-in for the vendor control library (not its code): handler of a navigation bar's ActionButtonClicked event.
namespace Infragistics.Win.Misc.UltraWinNavigationBar
{
	public delegate void ActionButtonClickedHandler(object sender, ActionButtonEventArgs e);
}
