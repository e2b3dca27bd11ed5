// Stand-in for the vendor control library (not its code): how the user expands and collapses group-by rows.
namespace Infragistics.Win.UltraWinGrid
{
	public enum GroupByRowExpansionStyle
	{
		Default,
		ExpansionIndicator,
		DoubleClick,
		ExpansionIndicatorAndDoubleClick,
		Disabled,
	}
}
