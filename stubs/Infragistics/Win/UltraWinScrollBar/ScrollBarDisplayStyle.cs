// Stand-in for the vendor control library (not its code): when a control shows its scroll bars.
namespace Infragistics.Win.UltraWinScrollBar
{
	public enum ScrollBarDisplayStyle
	{
		Automatic,
		Never,
		// 270's VB sample sets 2 where its C# twin 351 names NeverShowMobileOptimized.
		NeverShowMobileOptimized,
		Always,
	}
}
