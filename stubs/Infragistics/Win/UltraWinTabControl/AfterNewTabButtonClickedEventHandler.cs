// Stand-in for the vendor control library (not its code): handles the tab added by the new tab button.
namespace Infragistics.Win.UltraWinTabControl
{
	public delegate void AfterNewTabButtonClickedEventHandler(object sender, TabEventArgs e);
}
