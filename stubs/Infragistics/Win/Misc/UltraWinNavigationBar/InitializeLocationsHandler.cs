// Stand-in for the vendor control library (not its code): handler of a navigation bar event.
namespace Infragistics.Win.Misc.UltraWinNavigationBar
{
	public delegate void InitializeLocationsHandler(object sender, InitializeLocationsEventArgs e);
}
