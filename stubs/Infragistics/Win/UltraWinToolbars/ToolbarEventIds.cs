// Stand-in for the vendor control library (not its code): the ids of the toolbars manager's events.
namespace Infragistics.Win.UltraWinToolbars
{
	public enum ToolbarEventIds
	{
		ToolClick,
		ToolValueChanged,
		BeforeToolDropdown,
		AfterToolCloseup,
		PropertyChanged,
		AfterNavigation,
		BeforeToolActivate
	}
}
