// Stand-in for the vendor control library (not its code): the ids of the dock manager's properties named in its change notices.
namespace Infragistics.Win.UltraWinDock
{
	public enum PropertyIds
	{
		WindowStyle,
		CaptionButtonStyle,
		DragWindowStyle,
		ShowDisabledButtons,
		ShowCloseButton,
		ShowMaximizeButton,
		ShowMinimizeButton,
		ShowPinButton,
		UseOsThemes,
		AlphaBlendMode,
		LayoutStyle,
		DefaultGroupSettings,
		DefaultPaneSettings,
		TabSizing,
		TabStyle,
		CloseButtonBehavior,
		PinButtonBehavior,
		BorderStylePane,
		Layout,
	}
}
