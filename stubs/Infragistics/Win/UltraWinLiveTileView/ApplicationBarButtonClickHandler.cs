// Stand-in for the vendor control library (not its code): handler of a click on a bar button.
namespace Infragistics.Win.UltraWinLiveTileView
{
	public delegate void ApplicationBarButtonClickHandler(object sender, ApplicationBarButtonClickEventArgs e);
}
