// Stand-in for the vendor control library (not its code): how a pivot grid lays out its row headers.
namespace Infragistics.Win.UltraWinPivotGrid
{
	public enum RowHeaderLayout
	{
		Standard,
		Compact,
		SuperCompact,
		Stairstep,
	}
}
