// Stand-in for the vendor control library (not its code): how the tabs of a tab strip are sized.
namespace Infragistics.Win.UltraWinTabs
{
	public enum TabSizing
	{
		Default,
		AutoSize,
		Fixed,
		Justified,
		Compressed,
		SizeToFit,
		TabsPerRow,
	}
}
