// Stand-in for the vendor control library (not its code): handles the DesktopAlertClosing event of a desktop alert.
namespace Infragistics.Win.Misc
{
	public delegate void DesktopAlertClosingHandler(object sender, DesktopAlertClosingEventArgs e);
}
