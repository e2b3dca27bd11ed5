// Stand-in for the vendor control library (not its code): what makes two cells merge.
namespace Infragistics.Win.UltraWinGrid
{
	public enum MergedCellEvaluationType
	{
		Default,
		MergeSameValue,
		MergeSameText,
	}
}
