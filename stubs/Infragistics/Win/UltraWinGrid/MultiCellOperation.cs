// Stand-in for the vendor control library (not its code): the operations on several cells at once.
namespace Infragistics.Win.UltraWinGrid
{
	public enum MultiCellOperation
	{
		Copy,
		Cut,
		Paste,
		Delete,
		Undo,
		Redo
	}
}
