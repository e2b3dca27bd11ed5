/*
 * Distinguishes InPlaceEditor from FormularBarEditor, the two kinds of cell editor.
 */
namespace Infragistics.Controls.Grids.Core
{
    internal enum SpreadsheetCellEditorType
    {
        InPlaceEditor,
        FormularBarEditor,
    }
}
