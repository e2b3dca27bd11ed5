// Stand-in for the vendor control library (not its code): how a status bar panel takes its width.
namespace Infragistics.Win.UltraWinStatusBar
{
	public enum PanelSizingMode
	{
		Fixed,
		Spring,
		Automatic
	}
}
