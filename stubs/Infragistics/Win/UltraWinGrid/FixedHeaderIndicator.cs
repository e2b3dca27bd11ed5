// Stand-in for the vendor control library (not its code): how a header shows that it can be fixed.
namespace Infragistics.Win.UltraWinGrid
{
	public enum FixedHeaderIndicator
	{
		Default,
		Button,
		InSwapDropDown,
		None,
	}
}
