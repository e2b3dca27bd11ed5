// Stand-in for the vendor control library (not its code): how fixed rows sort.
namespace Infragistics.Win.UltraWinGrid
{
	public enum FixedRowSortOrder
	{
		Default,
		Sorted,
		FixOrder,
	}
}
