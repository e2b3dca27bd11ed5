// Stand-in for the vendor control library (not its code): what a click on a tree cell does.
namespace Infragistics.Win.UltraWinTree
{
	public enum CellClickAction
	{
		Default,
		EditCell
	}
}
