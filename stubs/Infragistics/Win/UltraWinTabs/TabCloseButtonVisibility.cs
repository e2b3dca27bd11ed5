// Stand-in for the vendor control library (not its code): when a tab shows its close button.
namespace Infragistics.Win.UltraWinTabs
{
	public enum TabCloseButtonVisibility
	{
		Default,
		Always,
		Never,
		WhenSelectedOrHotTracked,
		WhenSelected,
		WhenHotTracked
	}
}
