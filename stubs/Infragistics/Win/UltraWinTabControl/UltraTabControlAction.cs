// Stand-in for the vendor control library (not its code): the key actions of a tab control (PerformAction selects or activates a tab as the keyboard does; SelectActiveTab selects the active tab).
namespace Infragistics.Win.UltraWinTabControl
{
	public enum UltraTabControlAction
	{
		SelectNextTab,
		SelectPreviousTab,
		SelectFirstTab,
		SelectLastTab,
		SelectActiveTab,
	}
}
