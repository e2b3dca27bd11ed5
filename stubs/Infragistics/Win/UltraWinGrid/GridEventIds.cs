// Stand-in for the vendor control library (not its code): ids of the grid events.
namespace Infragistics.Win.UltraWinGrid
{
	public enum GridEventIds
	{
		AfterHeaderExitEditMode,
		InitializeLayout,
		InitializeRow,
		AfterSelectChange,
		ClickCellButton,
		BeforeRowActivate,
		AfterRowActivate,
	}
}
