/*
 * Exports visual data for a given spreadsheet as an untyped object.
 */
namespace Infragistics.Controls.Grids.Core
{
    internal interface ISpreadsheetVisualDataManager
    {
        object ExportVisualData(Spreadsheet spreadsheet);
    }
}
