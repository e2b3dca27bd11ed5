// Stand-in for the vendor control library (not its code): whether group-by rows start expanded.
namespace Infragistics.Win.UltraWinGrid
{
	public enum GroupByRowInitialExpansionState
	{
		Default,
		Collapsed,
		Expanded,
	}
}
