// Stand-in for the vendor control library (not its code): how tabs are sized and laid out in their row.
namespace Infragistics.Win.UltraWinTabs
{
	public enum TabLayoutStyle
	{
		Default,
		SingleRowJustified,
		MultiRowAutoSize,
		ScrollingAndDropdown,
		SingleRowFixed,
		MultiRowTabsPerRow,
		SingleRowTabsPerRow,
		MultiRowFixed,
		SingleRowAutoSize,
		SingleRowSizeToFit,
		MultiRowSizeToFit
	}
}
