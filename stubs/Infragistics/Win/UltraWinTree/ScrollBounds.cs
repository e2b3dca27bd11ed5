// Stand-in for the vendor control library (not its code): how far a tree scrolls.
namespace Infragistics.Win.UltraWinTree
{
	public enum ScrollBounds
	{
		ScrollToLastItem,
		ScrollToFill
	}
}
