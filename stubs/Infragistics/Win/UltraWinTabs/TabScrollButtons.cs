// Stand-in for the vendor control library (not its code): when a tab control shows its scroll buttons.
namespace Infragistics.Win.UltraWinTabs
{
	public enum TabScrollButtons
	{
		Default,
		None,
		Automatic,
		Always,
	}
}
