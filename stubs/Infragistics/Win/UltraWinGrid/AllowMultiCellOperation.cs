// Stand-in for the vendor control library (not its code): which cut, copy and paste operations span several cells.
namespace Infragistics.Win.UltraWinGrid
{
	[System.Flags]
	public enum AllowMultiCellOperation
	{
		None = 0,
		Copy = 1,
		Cut = 2,
		Delete = 4,
		Paste = 8,
		Undo = 16,
		Redo = 32,
		All = 63,
	}
}
