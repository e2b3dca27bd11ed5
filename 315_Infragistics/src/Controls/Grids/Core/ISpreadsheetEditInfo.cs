/*
 * Gives the workbook plus the fixed-decimal entry settings: whether they are enabled and the
 * decimal place count.
 */
using Infragistics.Documents.Excel;
namespace Infragistics.Controls.Grids.Core
{ 
    internal interface ISpreadsheetEditInfo
    {
        Workbook Workbook { get; }
        bool IsFixedDecimalEnabled { get; }
        int FixedDecimalPlaceCount { get; }
    }
}
