// Stand-in for the vendor control library (not its code): how a status bar panel's width is set.
namespace Infragistics.Win.UltraWinStatusBar
{
	public enum PanelSizingMode
	{
		Fixed,
		Spring
	}
}
