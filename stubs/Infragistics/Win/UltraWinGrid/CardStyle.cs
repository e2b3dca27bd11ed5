// Stand-in for the vendor control library (not its code): how a band's cards show their labels.
namespace Infragistics.Win.UltraWinGrid
{
	public enum CardStyle
	{
		MergedLabels,
		StandardLabels,
		VariableHeight,
		Compressed
	}
}
