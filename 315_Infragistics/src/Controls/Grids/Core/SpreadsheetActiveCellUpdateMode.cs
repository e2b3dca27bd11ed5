/*
 * The type of ISpreadsheetView.UpdateEditorValueMode: synchronous or asynchronous updates.
 */
namespace Infragistics.Controls.Grids.Core
{
    internal enum SpreadsheetActiveCellUpdateMode
    {
        Synchronous,
        Asynchronous
    }
}
