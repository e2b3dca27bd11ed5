// Stand-in for the vendor control library (not its code): where a filter cell shows its operator.
namespace Infragistics.Win.UltraWinGrid
{
	public enum FilterOperatorLocation
	{
		Default,
		WithOperand,
		AboveOperand,
		Hidden,
	}
}
