// Stand-in for the vendor control library (not its code): which values a column's filter list offers.
namespace Infragistics.Win.UltraWinGrid
{
	public enum OperandListFilterBehavior
	{
		AllPossibleItems,
		HideImpossibleItems,
	}
}
