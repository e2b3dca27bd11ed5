/*
 * What leaving edit mode does: discard changes, update the active or selected cells, or create an
 * array formula.
 */
namespace Infragistics.Controls.Grids.Core
{
    internal enum SpreadsheetCellExitModeAction
    {
        DiscardChanges,

        UpdateActiveCell,

        UpdateSelectedCells,

        CreateArrayFormula,
    }
}
