// Stand-in for the vendor control library (not its code): the events of the tab control.
namespace Infragistics.Win.UltraWinTabControl
{
	public enum UltraTabControlEventId
	{
		ActiveTabChanged,
		ActiveTabChanging,
		InitializeTabPage,
		PerformedAction,
		PerformingAction,
		SelectedTabChanged,
		SelectedTabChanging,
		TabMoved,
		TabMoving,
		TabPageResized,
		TabScrolled,
		TabScrolling,
		TabClosing,
		TabClosed,
	}
}
