// Stand-in for the vendor control library (not its code): the UltraGridAction enumeration.
using System;

namespace Infragistics.Win.UltraWinGrid
{
	public enum UltraGridAction
	{
		Copy,
		Cut,
		Paste,
		Undo,
		Redo,
		DeleteCells,
		EnterEditMode,
		ExitEditMode,
		NextCellByTab,
		PrevCellByTab,
		ToggleRowExpansion,
		FirstCellInGrid,
		LastCellInGrid,
		NextCell,
		PrevCell,
		AboveCell,
		BelowCell
	}
}
