// Stand-in for the vendor control library (not its code): handles the DesktopAlertLinkClicked event of a desktop alert.
namespace Infragistics.Win.Misc
{
	public delegate void DesktopAlertLinkClickedHandler(object sender, DesktopAlertLinkClickedEventArgs e);
}
