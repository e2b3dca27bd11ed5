// Stand-in for the vendor control library (not its code): the look of a status bar.
namespace Infragistics.Win.UltraWinStatusBar
{
	public enum ViewStyle
	{
		Default,
		Standard,
		Office2003,
		VisualStudio2005,
		Office2007,
		Office2010,
		Office2013
	}
}
