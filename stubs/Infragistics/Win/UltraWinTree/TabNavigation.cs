// Stand-in for the vendor control library (not its code): whether the Tab key moves between the tree's cells or to the next control.
namespace Infragistics.Win.UltraWinTree
{
	public enum TabNavigation
	{
		Default,
		/// <summary>Tab ends the cell's edit and edits the next editable cell.</summary>
		NextCell,
		/// <summary>Tab ends the cell's edit and moves to the next control.</summary>
		NextControl,
	}
}
