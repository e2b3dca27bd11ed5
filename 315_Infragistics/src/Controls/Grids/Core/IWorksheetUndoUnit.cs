/*
 * An undo unit that reports the sheet it applies to.
 */
using Infragistics.Documents.Excel;

namespace Infragistics.Controls.Grids.Core
{
    internal interface IWorksheetUndoUnit
    {
        Sheet Sheet { get; }
    }
}
