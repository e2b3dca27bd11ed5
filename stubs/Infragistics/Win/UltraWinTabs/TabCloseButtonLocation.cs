// Stand-in for the vendor control library (not its code): the TabCloseButtonLocation enumeration (where a tab area shows its close buttons).
namespace Infragistics.Win.UltraWinTabs
{
	public enum TabCloseButtonLocation
	{
		Default,
		None,
		HeaderArea,
		Tab,
		Tabs,
	}
}
