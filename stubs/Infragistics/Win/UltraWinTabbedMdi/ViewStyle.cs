// Stand-in for the vendor control library (not its code): the look of a tabbed MDI manager.
namespace Infragistics.Win.UltraWinTabbedMdi
{
	public enum ViewStyle
	{
		Default,
		Standard,
		Office2003,
		VisualStudio2005,
		Office2007
	}
}
