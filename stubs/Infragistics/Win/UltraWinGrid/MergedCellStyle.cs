// Stand-in for the vendor control library (not its code): when cells of equal value merge.
namespace Infragistics.Win.UltraWinGrid
{
	public enum MergedCellStyle
	{
		Default,
		Never,
		Always,
		OnlyWhenSorted,
	}
}
