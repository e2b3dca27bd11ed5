// Stand-in for the vendor control library (not its code): the key actions of a tab control (PerformAction selects a tab as the keyboard does).
namespace Infragistics.Win.UltraWinTabControl
{
	public enum UltraTabControlAction
	{
		SelectNextTab,
		SelectPreviousTab,
		SelectFirstTab,
		SelectLastTab,
	}
}
