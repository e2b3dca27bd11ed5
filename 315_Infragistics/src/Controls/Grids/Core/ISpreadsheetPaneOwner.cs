/*
 * Host contract for spreadsheet panes. It covers pane activation and lookup by scroll regions,
 * selection checks for cells and ranges, and twip-to-pixel conversion per axis. It also covers
 * merged-cell range extension, filter and header caption lookups, scrolling ranges into view, and
 * access to the render cache and owner state.
 */
namespace Infragistics.Controls.Grids.Core
{
    using Infragistics;
    using Infragistics.Documents.Excel.Filtering;
    using System;

    internal interface ISpreadsheetPaneOwner
    {
        SpreadsheetPane ActivePane { get; }
        bool ActivatePane(SpreadsheetPane pane);
        bool CanActivatePane(SpreadsheetPane pane);
        bool CanSelect(SpreadsheetCell cell);
        bool CanSelect(SpreadsheetCellRange range);
        double ConvertTwipsToPixels(double twips, bool isVertical);
        SpreadsheetCellRange ExtendRangeForMergedCells(SpreadsheetCellRange range);
        SpreadsheetCellRange GetCellRange(SpreadsheetCell cell);
        Filter GetFilter(int row, int column);
        string GetHeaderCaption(int row, int column);
        SpreadsheetPane GetPane(SpreadsheetRowScrollRegion rowScrollRegion, SpreadsheetColumnScrollRegion columnScrollRegion);
        /// <summary>
        /// Queues an action as an expensive operation and returns an IDisposable tied to that
        /// queued operation.
        /// </summary>
        IDisposable QueueExpensiveOperation(Action action);
        void VerifyScrollPositions();
        SpreadsheetOwnerState SpreadsheetOwnerState { get; }
        SpreadsheetRenderCache RenderCache { get; }
        void ScrollRangeIntoView(SpreadsheetPane pane, IntRange? rowRange, IntRange? columnRange);
        SpreadsheetScrollRegion GetScrollableRegion(SpreadsheetScrollRegion region);
    }
}
