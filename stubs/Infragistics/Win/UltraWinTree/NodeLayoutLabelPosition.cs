// Stand-in for the vendor control library (not its code): where a column's label sits next to its cell.
namespace Infragistics.Win.UltraWinTree
{
	public enum NodeLayoutLabelPosition
	{
		Default,
		None,
		Left,
		Right,
		Top,
		Bottom,
		LabelOnly,
		CellLeft,
	}
}
