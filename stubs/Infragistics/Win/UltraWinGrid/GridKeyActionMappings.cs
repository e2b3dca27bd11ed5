// Stand-in for the vendor control library (not its code): the grid's key and action mappings; says which actions the grid's state allows.
namespace Infragistics.Win.UltraWinGrid
{
	public class GridKeyActionMappings : KeyActionMappingsBase
	{
		/// <summary>Copy, cut and delete need cells (selected or active), paste cells and text on the clipboard, undo and redo something to undo or redo; other actions are allowed.</summary>
		public bool IsActionAllowed(UltraGridAction action, long currentState)
		{
			UltraGridState state = (UltraGridState)currentState;
			switch (action)
			{
				case UltraGridAction.Copy:
				case UltraGridAction.Cut:
				case UltraGridAction.DeleteCells:
					return (state & (UltraGridState.CellsSelected | UltraGridState.Cell)) != 0;
				case UltraGridAction.Paste:
					return (state & (UltraGridState.CellsSelected | UltraGridState.Cell)) != 0 && (state & UltraGridState.ClipboardHasText) != 0;
				case UltraGridAction.Undo:
					return (state & UltraGridState.CanUndo) != 0;
				case UltraGridAction.Redo:
					return (state & UltraGridState.CanRedo) != 0;
				default:
					return true;
			}
		}
	}
}
