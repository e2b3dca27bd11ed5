// Stand-in for the vendor control library (not its code): which rows a band's row filters apply to.
namespace Infragistics.Win.UltraWinGrid
{
	public enum RowFilterMode
	{
		Default,
		AllRowsInBand,
		SiblingRowsOnly,
	}
}
