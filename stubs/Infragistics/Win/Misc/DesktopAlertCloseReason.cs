// Stand-in for the vendor control library (not its code): why a desktop alert window closes.
namespace Infragistics.Win.Misc
{
	public enum DesktopAlertCloseReason
	{
		ClosedInCode,
		CloseButtonClicked,
		AutoClose,
	}
}
