// Stand-in for the vendor control library (not its code): the look a tab control's tabs are drawn in.
namespace Infragistics.Win.UltraWinTabControl
{
	public enum ViewStyle
	{
		Default,
		Office2003,
		VisualStudio2005,
		Office2007,
	}
}
