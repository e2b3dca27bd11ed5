// Stand-in for the vendor control library (not its code): how the keyboard moves between the tabs of a tab control.
namespace Infragistics.Win.UltraWinTabControl
{
	public enum NavigationStyle
	{
		Default,
		ActivateOnly,
		AutoSelect,
		ActivateWithKeyboardAndSelectOnEnter,
	}
}
