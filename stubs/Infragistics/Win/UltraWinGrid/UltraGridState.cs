// Stand-in for the vendor control library (not its code): the state bits of a grid that decide which actions are allowed.
namespace Infragistics.Win.UltraWinGrid
{
	[System.Flags]
	public enum UltraGridState : long
	{
		None = 0,
		Cell = 1,
		CellsSelected = 2,
		CanUndo = 4,
		CanRedo = 8,
		ClipboardHasText = 16
	}
}
