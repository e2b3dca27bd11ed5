// Stand-in for the vendor control library (not its code): what a status bar panel shows.
namespace Infragistics.Win.UltraWinStatusBar
{
	public enum PanelStyle
	{
		Default,
		Text,
		DateTime,
		ResizeGrip,
		CharacterPosition,
		CursorPosition,
		KeyState,
		Progress,
		MDIList,
		Control,
		Date,
		Time,
		ZoomSlider
	}
}
