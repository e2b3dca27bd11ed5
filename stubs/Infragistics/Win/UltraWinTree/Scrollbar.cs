// Stand-in for the vendor control library (not its code): which scroll bars a tree shows.
namespace Infragistics.Win.UltraWinTree
{
	public enum Scrollbar
	{
		Default,
		VerticalAsNeeded,
		VerticalOnly,
	}
}
