// Stand-in for the vendor control library (not its code): whether the cells of a tree, column, node or cell can be edited.
namespace Infragistics.Win.UltraWinTree
{
	public enum AllowCellEdit
	{
		Default, Full
	}
}
