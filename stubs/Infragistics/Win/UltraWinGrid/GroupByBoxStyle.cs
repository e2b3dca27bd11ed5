// Stand-in for the vendor control library (not its code): how the group-by box shows its columns.
namespace Infragistics.Win.UltraWinGrid
{
	public enum GroupByBoxStyle
	{
		Default,
		Full,
		Compact,
	}
}
