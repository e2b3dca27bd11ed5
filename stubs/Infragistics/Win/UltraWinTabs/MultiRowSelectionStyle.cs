// Stand-in for the vendor control library (not its code): what happens to the rows of a multi-row tab control when a tab is selected.
namespace Infragistics.Win.UltraWinTabs
{
	public enum MultiRowSelectionStyle
	{
		Default,
		MoveSelectedRowToBottom,
		MaintainRowOrder,
	}
}
