// Stand-in for the vendor control library (not its code): whether the cells of a tree, column, node or cell can be edited.
namespace Infragistics.Win.UltraWinTree
{
	public enum AllowCellEdit
	{
		Default, Full,
		/// <summary>The cells can't be put in edit mode.</summary>
		Disabled,
		/// <summary>The cells go into edit mode, but their text can't be changed.</summary>
		ReadOnly,
	}
}
