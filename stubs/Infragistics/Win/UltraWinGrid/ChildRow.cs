// Stand-in for the vendor control library (not its code): which child row GetRow returns.
namespace Infragistics.Win.UltraWinGrid
{
	public enum ChildRow
	{
		First,
		Last,
	}
}
