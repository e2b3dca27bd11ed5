// Stand-in for the vendor control library (not its code): where a tab control shows its new tab button (Default and Hidden show none).
namespace Infragistics.Win.UltraWinTabs
{
	public enum NewTabButtonLocation
	{
		Default,
		Hidden,
		BeforeFirstTab,
		AfterLastTab,
	}
}
