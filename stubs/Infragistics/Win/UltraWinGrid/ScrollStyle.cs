// Stand-in for the vendor control library (not its code): how the grid scrolls.
namespace Infragistics.Win.UltraWinGrid
{
	public enum ScrollStyle
	{
		Default,
		Deferred,
		Immediate,
	}
}
