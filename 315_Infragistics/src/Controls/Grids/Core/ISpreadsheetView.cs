/*
 * The contract the spreadsheet core uses to reach its UI layer. It covers command pre-checks,
 * focus and edit state queries, editor and layout managers, clipboard decisions, and menus,
 * message boxes and dialogs. It also covers layout rectangles for panes, scroll regions and tabs,
 * and edit font setup.
 */
using Infragistics.Controls.Grids.Core.Dialogs;
using Infragistics.Controls.Grids.Dialogs;
using Infragistics.Documents.Excel;
using Infragistics.Documents.Excel.Charts;
using Infragistics.Portable;
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;
using Infragistics.Portable.Structures;
using Infragistics.Portable.Runtime;

namespace Infragistics.Controls.Grids.Core
{
    internal interface ISpreadsheetView
    {
        /// <summary>
        /// Returns a nullable bool, so a view can answer true, false or give no answer before the
        /// command runs.
        /// </summary>
        Nullable<bool> BeforeExecuteCommand(SpreadsheetCommandType command, object commandParameter, object sourceElement);
        SpreadsheetRenderCache CreateRenderCache();
        bool HasKeyboardFocusWithin { get; }
        bool IsCellDropDownOpen { get; }
        bool IsInNameBox { get; }
        bool IsScrollLockToggled { get; }
        SpreadsheetActiveCellUpdateMode UpdateEditorValueMode { get; }
        void AddCellTextLocations(Dictionary<SpreadsheetCell, Rect> cellTextLocations, SpreadsheetPane pane);
        object CreateChartTitleElement(ChartTextAreaBase textArea, object oldElement);
        void CloseMenu();
        SpreadsheetCellEditManager CreateCellEditManager();
        SpreadsheetTabEditManager CreateTabEditManager();
        bool Focus();
        SpreadsheetAreaLayoutManager GetLayoutManager();
        void NotifyCanExecuteChanged();
        void OnDataObjectPasting(WorkbookDataObjectPastingEventArgs args);
        void OnHasPendingChangeNotification();
        void OnNameBoxValueChanged();
        void OnNameBoxWidthChanged();
        void OnSheetManagerChanged(SpreadsheetPaneManager oldValue, SpreadsheetPaneManager newValue);
        void OnStateVerified();
        void RemeasureRootPanel();
        bool ShouldIncludeClipboardFormat(IDataObject dataObject, string dataFormat);
        bool ShouldCopyToClipboard(IDataObject dataObject, bool isDragDrop);
        /// <summary>
        /// onSelectionCommitted receives the index of the item the user commits from dropdownItems.
        /// </summary>
        bool ShowCellDropDown(SpreadsheetPane pane, Rect cellRect, System.Collections.Generic.List<string> dropdownItems, int initialSelectedIndex, Action<int> onSelectionCommitted);
        void ShowSelectAllContextMenu(object context, PointF relativePoint);
        /// <summary>
        /// The three ShowContextMenu overloads carry ClientName attributes that give each its own
        /// name: pane, header and tab context menus.
        /// </summary>
        [ClientName("ShowPaneContextMenu")]
        void ShowContextMenu(SpreadsheetPane pane, SpreadsheetSelectionContextMenuArea area, PointF relativePoint);
        [ClientName("ShowHeaderContextMenu")]
        void ShowContextMenu(SpreadsheetScrollRegion scrollRegion, PointF relativePoint);
        [ClientName("ShowTabContextMenu")]
        void ShowContextMenu(SpreadsheetTabInfo tab, PointF point);
        bool ShowFilterMenu(SpreadsheetPane pane, SpreadsheetDropDownButton button);
        DialogResult ShowMessageBox(string message, string caption, MessageBoxButtons buttons, MessageBoxIcon icon, DialogResult defaultResult);
        bool UsesLogicalPixels { get; }
        void VerifyLayout();

        void ShowFilterDialog(FilterDialogViewModel filterDialogViewModel);

        void ShowTopOrBottomDialog(TopOrBottomDialogViewModel topOrBottomDialogViewModel);

        void ShowCustomSortDialog(SortDialogViewModel sortDialogViewModel, Action onClosed);

        /// <summary>
        /// The format cells dialog reports its outcome through a SpreadsheetDialogResult passed to
        /// onClosed; the custom sort dialog only signals that it closed.
        /// </summary>
        void ShowFormatCellsDialog(FormatCellsDialogViewModel formatCellsDialogViewModel, Action<SpreadsheetDialogResult> onClosed);

        ISpreadsheetDialogServicesManager SpreadsheetDialogServicesManager { get; }

        Rect GetRect(SpreadsheetScrollRegion scrollRegion);
        Rect GetTabItemAreaRect();
        Rect GetPaneRect(SpreadsheetPane pane);

        void InitializeEditFont(EditModeWorkbookFontInfo fontInfo, bool selectionStartOnly);
    }
}
