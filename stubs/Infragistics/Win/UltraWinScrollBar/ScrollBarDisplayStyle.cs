// Stand-in for the vendor control library (not its code): when a control shows its scroll bars.
namespace Infragistics.Win.UltraWinScrollBar
{
	public enum ScrollBarDisplayStyle
	{
		Automatic,
		Never,
		Always,
		NeverShowMobileOptimized,
	}
}
