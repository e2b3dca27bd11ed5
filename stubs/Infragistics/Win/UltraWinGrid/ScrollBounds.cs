// Stand-in for the vendor control library (not its code): how far the grid scrolls.
namespace Infragistics.Win.UltraWinGrid
{
	public enum ScrollBounds
	{
		Default,
		ScrollToLastItem,
		ScrollToFill,
	}
}
