// Stand-in for the vendor control library (not its code): the look of desktop alert windows.
namespace Infragistics.Win.Misc
{
	public enum DesktopAlertStyle
	{
		Default,
		Office2007,
		WindowsLive,
	}
}
