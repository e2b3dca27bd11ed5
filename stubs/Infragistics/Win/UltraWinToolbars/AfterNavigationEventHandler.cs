// Stand-in for the vendor control library (not its code): handler of the toolbars manager's AfterNavigation event.
namespace Infragistics.Win.UltraWinToolbars
{
	public delegate void AfterNavigationEventHandler(object sender, AfterNavigationEventArgs e);
}
