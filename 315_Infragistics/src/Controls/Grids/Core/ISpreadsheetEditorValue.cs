using Infragistics.Documents.Excel;

namespace Infragistics.Controls.Grids.Core
{  
    /// <summary>
    /// Internal class for editing the values of a cell in a worksheet
    /// </summary>
    internal interface ISpreadsheetEditorValue
    {
        /// <summary>
        /// Each call builds a new document from the value.
        /// </summary>
        IGFormattedTextDocument CreateDocument();
        string UnformattedText { get; }
        WorksheetCellFormatData EditCellFormat { get; }         
    }
}
