/*
 * Backs a spreadsheet sort dialog that is built from a sort target: a selection, the worksheet's
 * stored sort settings, a filter region or a table. The constructor reads the orientation, case
 * sensitivity and existing conditions for that context, and wraps each condition in a
 * SortConditionWrapper held in an observable list with one selected level. The data and header
 * region addresses are computed lazily from the target region, the header option and the
 * orientation, and a dirty flag forces them to be recomputed after either of the last two changes.
 * A change of orientation, handled in OnPropertyChanged, rebuilds the header names, the direction
 * lists and the color or icon criteria lists in a fixed order. ApplySort turns every wrapper into
 * a SortCondition and writes the conditions and options back into the settings object for the
 * context, reporting any failure through ApplySortErrorInfo.
 */
using System;
using System.Linq;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.ComponentModel;
using Infragistics.Documents.Excel;
using Infragistics.Documents.Excel.ConditionalFormatting;
using Infragistics.Documents.Excel.Filtering;
using Infragistics.Documents.Excel.Sorting;
using Infragistics.Portable.Runtime;
using Infragistics.Controls.Grids.Core;
using Infragistics.Controls.Grids.Core.Dialogs;
using System.Collections;
using System.Collections.Specialized;
using System.Drawing;
using Infragistics.Shared;

namespace Infragistics.Controls.Grids.Dialogs
{
    /// <summary>
    /// Bindable state for the sort dialog, raising PropertyChanged for bound properties and
    /// ActiveRowIndexChanged when the selected level moves. The sort context chosen at construction
    /// decides which settings object is read here and written by ApplySort.
    /// </summary>
    [WpfWidget("SpreadsheetSortDialogViewModel")]
    internal class SortDialogViewModel : INotifyPropertyChanged
    {
        #region Nested types

        /// <summary>
        /// Custom-list choices of a sort direction; the direction lists built in this class store
        /// SortDirectionWithCustomListOptions values in their items.
        /// </summary>
        internal enum SortDirectionCustomListItems
        {
            CustomListAscending,
            CustomListDescending,
            CustomList
        }

        /// <summary>
        /// Result of a failed ApplySort. It carries a message and, when the failure belongs to a
        /// single level, the wrapper and field name of that level.
        /// </summary>
        internal class ApplySortErrorInfo
        {
            /// <summary>
            /// A general error not tied to any level; SortConditionIndex then reports -1.
            /// </summary>
            internal ApplySortErrorInfo(string errorMessage)
            {
                this.ErrorMessage = errorMessage;
            }

            /// <summary>
            /// An error that belongs to one level, identified by its wrapper and the field that
            /// failed.
            /// </summary>
            internal ApplySortErrorInfo(SortConditionWrapper sortConditionWrapper, string fieldName, string errorMessage)
            {
                this.SortConditionWrapper = sortConditionWrapper;
                this.FieldName = fieldName;
                this.ErrorMessage = errorMessage;
            }

            public SortConditionWrapper SortConditionWrapper { get; private set; }
            public string FieldName { get; private set; }
            public string ErrorMessage { get; private set; }

            /// <summary>
            /// Position of the failing level in the wrapper list, taken from the wrapper's Index.
            /// It is -1 for errors made with the message-only constructor, which covers every error
            /// built by BuildApplySortErrorInfoFromException.
            /// </summary>
            public int SortConditionIndex
            {
                get
                {
                    if (SortConditionWrapper == null)
                        return -1;
                    else
                        return SortConditionWrapper.Index;
                }
            }
        }

        #endregion // Nested types

        #region Members

        /// <summary>
        /// Source of localized resource strings and of the workbook used to resolve colors for
        /// display.
        /// </summary>
        private Spreadsheet spreadsheet;

        /// <summary>
        /// Region handed in by the sort target. In the table context CalculateInitialValues
        /// replaces it with the table's sort-and-headers region.
        /// </summary>
        private WorksheetRegionAddress targetSortRegionAddress;
        /// <summary>
        /// Set only for non-table contexts. When true, the header row sits directly above the
        /// target region rather than inside it.
        /// </summary>
        private bool hasHeadersAboveRegion;
        /// <summary>
        /// Fixed by the constructor. It picks the settings object that is read at start and written
        /// by ApplySort, and it gates the header and range rules.
        /// </summary>
        private SortContext sortContext;
        /// <summary>
        /// Null except in the table context.
        /// </summary>
        private WorksheetTable worksheetTable;
        /// <summary>
        /// Worksheet whose cells are scanned for colors, icons and header text and whose settings
        /// are read and written.
        /// </summary>
        private Worksheet worksheet;

        /// <summary>
        /// Replaced as a whole by BuildSortConditionsList. Its CollectionChanged handler relabels
        /// the first and second levels whenever positions change.
        /// </summary>
        private ObservableCollection<SortConditionWrapper> sortConditionWrappers;
        /// <summary>
        /// Null when no level is selected; otherwise an index into sortConditionWrappers.
        /// </summary>
        private int? activeRowIndex;

        /// <summary>
        /// The stored header choice. MyDataHasHeadersResolved decides whether it actually applies.
        /// </summary>
        private bool myDataHasHeaders;
        /// <summary>
        /// Starts true. For the four known contexts, VerifyMyDataHasHeaderEnabled sets the final
        /// value during construction.
        /// </summary>
        private bool myDataHasHeadersEnabled = true;
        /// <summary>
        /// Starts true, so the first read of DataRegionAddress or HeaderRegionAddress computes both
        /// addresses.
        /// </summary>
        private bool sortRegionAddressesDirty = true;
        /// <summary>
        /// Rows and columns whose cells are sorted and scanned. It can be InvalidReference for a
        /// filter region that has no sort-and-filter area.
        /// </summary>
        private WorksheetRegionAddress dataRegionAddress;
        /// <summary>
        /// A single row spanning the target's columns, used for header names.
        /// </summary>
        private WorksheetRegionAddress headerRegionAddress;
        private bool caseSensitive;
        private WorksheetSortType sortOrientation;
        /// <summary>
        /// True for the selection and worksheet sort settings contexts, false for filter and table
        /// sorts, which are column-wise only.
        /// </summary>
        private bool allowSortingLeftToRight;

        /// <summary>
        /// Caption of the first grid column, switched between a column and a row wording by
        /// orientation.
        /// </summary>
        private string columnColumnHeaderText;

        /// <summary>
        /// Sort-by choices. Each item's DataValue is an absolute column index, or a row index for
        /// row-wise sorts.
        /// </summary>
        private BindingList<ComboBoxListItem> headerNamesListItems;
        /// <summary>
        /// Shared by all color and icon levels. It holds an Ascending item at index 0 and a
        /// Descending item at index 1.
        /// </summary>
        private BindingList<ComboBoxListItem> colorSortDirectionListItems;
        /// <summary>
        /// Built once on first read, one item per supported condition type.
        /// </summary>
        private ObservableCollection<ComboBoxListItem> sortConditionTypesListItems;
        /// <summary>
        /// Optional callback that receives the data region each time the region addresses are
        /// recomputed.
        /// </summary>
        private Action<WorksheetRegionAddress> initSelection;

        #endregion Members

        #region Constructor

        /// <summary>
        /// Only sortTarget is checked for null. initSelection may be null because it is tested
        /// before each call. For a context outside the four handled cases the worksheet is never
        /// assigned and CalculateInitialValues returns early.
        /// </summary>
        internal SortDialogViewModel(Spreadsheet spreadsheet, SortTargetResult sortTarget, Action<WorksheetRegionAddress> initSelection)
        {
            if (sortTarget == null)
                throw new ArgumentNullException("sortTarget");

            this.spreadsheet = spreadsheet;
            this.sortContext = sortTarget.SortContext;
            this.initSelection = initSelection;
            switch (this.sortContext)
            {
                // Non-table targets carry their own region, header flag and worksheet, and the
                // table reference is cleared.
                case SortContext.Selection:
                case SortContext.WorksheetSortSettings:
                case SortContext.FilterRegion:
                    this.targetSortRegionAddress = sortTarget.RegionAddress;
                    this.hasHeadersAboveRegion = sortTarget.HasHeadersAboveRegion;
                    this.worksheetTable = null;
                    this.worksheet = sortTarget.Worksheet;
                    break;

                // Table targets leave hasHeadersAboveRegion false. The region given here is later
                // replaced by the table's sort-and-headers region.
                case SortContext.Table:

                    // The worksheet comes from the table, so the sort target's worksheet is not
                    // read in this case.
                    this.worksheetTable = sortTarget.Table;
                    this.targetSortRegionAddress = sortTarget.RegionAddress;
                    this.worksheet = this.worksheetTable.Worksheet;
                    break;
            }

            // Must run after the fields above are set, because it reads the worksheet or table
            // settings and builds the condition list, which needs the worksheet and the target
            // region.
            this.CalculateInitialValues();
        }

        #endregion Constructor

        #region Events

        /// <summary>
        /// Raised by OnActiveRowIndexChanged just before PropertyChanged for ActiveRowIndex.
        /// </summary>
        internal event EventHandler<ActiveRowIndexChangedEventArgs> ActiveRowIndexChanged;

        public event PropertyChangedEventHandler PropertyChanged;

        #endregion Events

        #region Static Methods

        /// <summary>
        /// Null-tolerant equality: two nulls match, a null never matches a non-null, and otherwise
        /// the first value's Equals decides. It checks whether a level's chosen color still appears
        /// in a rebuilt criteria list.
        /// </summary>
        private static bool AreColorValuesTheSame(object colorValue1, object colorValue2)
        {
            bool isNull1 = (null == colorValue1);
            bool isNull2 = (null == colorValue2);

            if (isNull1 && isNull2)
                return true;

            if (isNull1 != isNull2)
                return false;

            return colorValue1.Equals(colorValue2);
        }

        #endregion // Static Methods

        #region Private/Internal Methods

        /// <summary>
        /// Any ArgumentException raised while storing conditions is reported with the localized
        /// duplicate-item message. Any other exception passes its own message. Neither form names a
        /// level, so SortConditionIndex is -1 for both.
        /// </summary>
        private ApplySortErrorInfo BuildApplySortErrorInfoFromException(Exception ex)
        {
            ArgumentException argEx = ex as ArgumentException;
            if (argEx != null)
            {
                return new ApplySortErrorInfo(this.Spreadsheet.GetResourceString("SortDialog_SortConditionError_DuplicateItemSorted"));
            }
            return new ApplySortErrorInfo(ex.Message);
        }

        /// <summary>
        /// Rebuilds the wrapper list from sortConditions, which may be null. Each stored condition
        /// becomes a wrapper that keeps a reference to this view model and receives an index
        /// fix-up. Conditions outside the target region are dropped.
        /// </summary>
        private void BuildSortConditionsList(IEnumerable sortConditions)
        {
            if (this.sortConditionWrappers != null)
            {
                // Detaching from the previous collection stops its changes from running the label
                // handler.
                this.sortConditionWrappers.CollectionChanged -= new NotifyCollectionChangedEventHandler(sortConditonWrappers_CollectionChanged);
            }
            this.sortConditionWrappers = new ObservableCollection<SortConditionWrapper>();
            // Hooked before any item is added, so every wrapper added below gets its
            // first-or-later label from the Add branch of the handler.
            this.sortConditionWrappers.CollectionChanged += new NotifyCollectionChangedEventHandler(sortConditonWrappers_CollectionChanged);

            if (sortConditions != null)
            {
                foreach (object sortCondition in sortConditions)
                {
                    // Recomputed for each item. On the first call in the worksheet sort settings
                    // context, GetIndexOffset computes the region addresses, which also invokes
                    // initSelection.
                    int indexFixUp = CalculateIndexFixUp();

                    SortConditionWrapper sortConditionWrapper = new SortConditionWrapper(this, sortCondition, indexFixUp);
                    // A condition keyed outside the target region is skipped silently rather than
                    // rejected with an error.
                    if (this.IsSortConditionValidForTargetSortRegion(sortConditionWrapper))
                        this.sortConditionWrappers.Add(sortConditionWrapper);
                }
            }

            // An empty result gets one new default level, whether the input was null, empty or
            // fully filtered out, so the list holds at least one level after this.
            if (this.sortConditionWrappers.Count == 0)
            {
                this.AddNewSortCondition();
            }
            // Selects the first level. AddNewSortCondition has already set the index to 0 when it
            // ran, and the setter then ignores the repeated value.
            this.ActiveRowIndex = 0;
        }

        /// <summary>
        /// Each item stores the enum value as DataValue. Its text comes from a key built from the
        /// enum name, e.g. FillSortCondition reads
        /// SpreadsheetSortDialogConditionTypes_FillSortCondition_DisplayText. Calling this again on
        /// an existing list appends another set, so the getter calls it only while the list is
        /// null.
        /// </summary>
        private void BuildSortConditionTypesList()
        {
            if (this.sortConditionTypesListItems == null)
                this.sortConditionTypesListItems = new ObservableCollection<ComboBoxListItem>();

            var enumValues = (SpreadsheetSortDialogConditionType[])Enum.GetValues(typeof(SpreadsheetSortDialogConditionType));
            var resourceKeyFormat = "SpreadsheetSortDialogConditionTypes_{0}_DisplayText";

            foreach (SpreadsheetSortDialogConditionType dialogConditionType in enumValues)
            {
                if (dialogConditionType == SpreadsheetSortDialogConditionType.CustomListSortCondition)
                {
                    // custom list sort conditions are not supported, so don't include them in the model list
                    continue;
                }
                
                string resourceKey = String.Format(resourceKeyFormat, dialogConditionType.ToString());
                string resourceText = this.spreadsheet.GetResourceString(resourceKey);

                var listItem = new ComboBoxListItem(dialogConditionType, resourceText);
                this.sortConditionTypesListItems.Add(listItem);
            }
        }

        /// <summary>
        /// Only stored worksheet sort conditions are shifted. The result is the stored sort
        /// region's offset minus the current data region's offset along the sort axis. Example:
        /// column-wise, a stored region starting at column 3 and a data region starting at column 1
        /// give 3 - 1 = 2. Every other context returns 0.
        /// </summary>
        private int CalculateIndexFixUp()
        {
            switch (this.sortContext)
            {
                case SortContext.WorksheetSortSettings:

                    var sortSettings = this.worksheet.SortSettings;

                    var targetSortRegionOffset = this.GetIndexOffset();
                    // Reads the region of the worksheet's stored sort settings, so in this context
                    // those settings are expected to hold a region.
                    var sortSettingsRegionOffset = this.GetIndexOffset(this.worksheet.SortSettings.Region.Address);
                    var fixupValue = sortSettingsRegionOffset - targetSortRegionOffset;
                    return fixupValue;

                default:

                    return 0;
            }
        }

        private void CalculateInitialValues()
        {
            switch (this.sortContext)
            {
                // The worksheet's stored settings supply the orientation and case sensitivity. The
                // orientation is assigned before the conditions are built because the range check
                // and the index offset both read it.
                case SortContext.WorksheetSortSettings:
                    {
                        var sortSettings = this.worksheet.SortSettings;

                        this.sortOrientation = sortSettings.SortType;

                        this.allowSortingLeftToRight = true;

                        // The header flag from the sort target applies only to column-wise sorts;
                        // row-wise starts with headers off.
                        this.myDataHasHeaders = this.sortOrientation == WorksheetSortType.ColumnWise ? this.hasHeadersAboveRegion : false;

                        this.caseSensitive = sortSettings.CaseSensitive;

                        this.BuildSortConditionsList(sortSettings.SortConditions);
                    }
                    break;

                // A fresh selection starts column-wise and case-insensitive with no stored
                // conditions, so BuildSortConditionsList creates one empty level.
                case SortContext.Selection:

                    this.sortOrientation = WorksheetSortType.ColumnWise;
                    this.allowSortingLeftToRight = true;
                    this.myDataHasHeaders = this.sortOrientation == WorksheetSortType.ColumnWise ? this.hasHeadersAboveRegion : false;
                    this.caseSensitive = false;

                    this.BuildSortConditionsList(null);
                    break;

                // Filter sorts are column-wise only and start with headers on.
                // VerifyMyDataHasHeaderEnabled below then disables the header option.
                case SortContext.FilterRegion:
                    {
                        var filterSettings = this.worksheet.FilterSettings;
                        var sortSettings = filterSettings.SortSettings;

                        this.sortOrientation = WorksheetSortType.ColumnWise;
                        this.allowSortingLeftToRight = false;
                        this.myDataHasHeaders = true;

                        this.caseSensitive = sortSettings.CaseSensitive;
                        this.BuildSortConditionsList(sortSettings.SortConditions);

                        break;
                    }
                case SortContext.Table:
                    {
                        // Table sorts follow the same column-wise, headers-on rules as filter
                        // sorts, but read the table's own sort settings.
                        var sortSettings = this.worksheetTable.SortSettings;

                        this.sortOrientation = WorksheetSortType.ColumnWise;
                        this.allowSortingLeftToRight = false;

                        // The table's sort-and-headers region replaces the region from the sort
                        // target before any region address is computed.
                        this.targetSortRegionAddress = this.worksheetTable.SortAndHeadersRegion.Address;

                        this.myDataHasHeaders = true;

                        this.caseSensitive = sortSettings.CaseSensitive;

                        this.BuildSortConditionsList(sortSettings.SortConditions);

                        break;
                    }
                // An unknown context skips the header text and the enabled-state updates below.
                default:
                    return;
            }

            // Both read the orientation and context set above, so they must run after the switch.
            this.VerifyColumnColumnHeaderText();
            this.VerifyMyDataHasHeaderEnabled();
        }

        private void FireActiveRowIndexChanged(int? oldActiveRowIndex, int? newActiveRowIndex)
        {
            OnActiveRowIndexChanged(oldActiveRowIndex, newActiveRowIndex);
        }

        /// <summary>
        /// Returns null when no level is selected; otherwise indexes straight into the wrapper
        /// list.
        /// </summary>
        private SortConditionWrapper GetActiveSortCondition()
        {
            if (this.ActiveRowIndex == null)
                return null;

            var sortConditionWrapper = this.SortConditionWrappers[this.ActiveRowIndex.Value];
            return sortConditionWrapper;
        }

        /// <summary>
        /// An automatic color shows the localized Automatic text. Any other color is resolved
        /// against the spreadsheet's workbook and shown by its RGB components.
        /// </summary>
        private string GetColorDisplayName(WorkbookColorInfo workbookColorInfo)
        {
            if (workbookColorInfo.IsAutomatic)
                return SpreadsheetUtilities.GetResourceString(this.spreadsheet, "SortDialog_Text_Automatic");

            var resolvedColor = workbookColorInfo.GetResolvedColor(this.spreadsheet.Workbook);
            return GetColorDisplayName(resolvedColor);
        }

        private string GetColorDisplayName(Color color)
        {
            // The SortDialog_Color_RGB resource is formatted with the red, green and blue bytes,
            // e.g. 255, 0 and 0 for pure red.
            var retval = SpreadsheetUtilities.GetResourceString(this.spreadsheet, "SortDialog_Color_RGB", color.R, color.G, color.B);
            return retval;
        }

        /// <summary>
        /// Uses the data region, or the header region when the data region is invalid, as happens
        /// for a filter region without a sort-and-filter area.
        /// </summary>
        internal int GetIndexOffset()
        {
            WorksheetRegionAddress targetRegionAddress = this.DataRegionAddress.IsValid ? this.DataRegionAddress : this.HeaderRegionAddress;
            return GetIndexOffset(targetRegionAddress);
        }

        /// <summary>
        /// Column-wise sorts are keyed by columns, so the offset is the first column index.
        /// Row-wise sorts are keyed by rows, so it is the first row index. Any other orientation
        /// falls back to the column.
        /// </summary>
        internal int GetIndexOffset(WorksheetRegionAddress regionAddress)
        {
            switch (this.sortOrientation)
            {
                case WorksheetSortType.ColumnWise:
                    return regionAddress.FirstColumnIndex;
                case WorksheetSortType.RowWise:
                    return regionAddress.FirstRowIndex;
            }
            return regionAddress.FirstColumnIndex;
        }

        /// <summary>
        /// Resource text passed through AdjustMnemonics. It supplies the dialog's captions and
        /// labels.
        /// </summary>
        internal string GetResourceString(string resourceName, params object[] args)
        {
            return SpreadsheetUtilities.AdjustMnemonics(this.spreadsheet.GetResourceString(resourceName, args));
        }

        /// <summary>
        /// Returns the value one cell contributes to a color or icon sort. A conditional format's
        /// fill, font color or icon takes precedence over the cell's own format. A missing color or
        /// icon maps to a shared marker (CellFill.NoColor, WorkbookColorInfo.Automatic or
        /// SpreadsheetUtilities.NoIcon), so such cells collapse into one entry when
        /// VerifyColorSortingCriteriaListItems removes duplicates.
        /// </summary>
        private object GetSpreadsheetSortDialogCriteriaDataValue(int rowIndex, Int16 colIndex, SpreadsheetSortDialogConditionType spreadsheetSortDialogConditionType)
        {
            switch (spreadsheetSortDialogConditionType)
            {
                case SpreadsheetSortDialogConditionType.OrderedSortCondition:
                case SpreadsheetSortDialogConditionType.CustomListSortCondition:
                    // these conditions aren't valid for WinSpreadsheet's implementation of the SortDialog, so throw an exception
                    throw new ArgumentOutOfRangeException();

                case SpreadsheetSortDialogConditionType.FillSortCondition:
                    {
                        var row = this.worksheet.Rows.GetIfCreated(rowIndex);
                        var conditionalFormat = this.worksheet.GetCellConditionalFormat(rowIndex, colIndex);
                        if (conditionalFormat != null &&
                            conditionalFormat.CellFormat != null &&
                            conditionalFormat.CellFormat.Fill != null)
                        {
                            return conditionalFormat.CellFormat.Fill;
                        }
                        // Without a conditional fill, the cell's resolved format fill is used, and
                        // a missing fill maps to NoColor.
                        var fill = this.worksheet.GetCellFormatElementReadOnly(row, colIndex).FillResolved;
                        if (fill == null)
                            return CellFill.NoColor;

                        // a pattern fill without a pattern style is treated as having no color
                        var cellFillPattern = fill as CellFillPattern;
                        if (cellFillPattern != null && cellFillPattern.PatternStyle == FillPatternStyle.None)
                            return CellFill.NoColor;

                        return fill;
                    }
                case SpreadsheetSortDialogConditionType.FontColorSortCondition:
                    {
                        var row = this.worksheet.Rows.GetIfCreated(rowIndex);
                        var conditionalFormat = this.worksheet.GetCellConditionalFormat(rowIndex, colIndex);
                        if (conditionalFormat != null &&
                            conditionalFormat.CellFormat != null &&
                            conditionalFormat.CellFormat.Font != null &&
                            conditionalFormat.CellFormat.Font.ColorInfo != null)
                        {
                            return conditionalFormat.CellFormat.Font.ColorInfo;
                        }

                        // Without a conditional font color, the resolved font color of the cell's
                        // format is used.
                        var result = this.worksheet.GetCellFormatElementReadOnly(row, colIndex).FontColorInfoResolved;

                        // a color that resolves to the automatic color is reported as the automatic color
                        var workbook = this.worksheet.Workbook;
                        // Both colors are resolved against this workbook. An explicit color equal
                        // to what Automatic resolves to is therefore listed as Automatic rather
                        // than as a separate RGB entry.
                        var autoColor = WorkbookColorInfo.Automatic.GetResolvedColor(workbook);
                        var resultColor = result.GetResolvedColor(workbook);
                        if (autoColor == resultColor)
                            return WorkbookColorInfo.Automatic;
                        else
                            return result;
                    }
                // The result is an (icon set, icon index) tuple. A missing conditional format or
                // missing icon info gives NoIcon.
                case SpreadsheetSortDialogConditionType.IconSortCondition:
                    {
                        var conditionalFormat = this.worksheet.GetCellConditionalFormat(rowIndex, colIndex);
                        if (conditionalFormat != null)
                        {
                            var cellIconInfo = conditionalFormat.IconInfo;
                            if (cellIconInfo != null)
                            {
                                CellIconInfo iconInfo = cellIconInfo;

                                int? iconIndex = iconInfo.IconIndex;
                                var set = iconInfo.IconSet;
                                // A negative icon index is treated as no icon. A null index stays
                                // inside the tuple, and the display text method then shows the
                                // no-cell-icon text for it.
                                if (iconIndex != null && iconIndex.Value < 0)
                                {
                                    return SpreadsheetUtilities.NoIcon;
                                }

                                return Tuple.Create(set, iconIndex);
                            }
                        }

                        return SpreadsheetUtilities.NoIcon;
                    }
            }

            // Reached only for enum values that no case above handles.
            return null;
        }

        /// <summary>
        /// Placeholder for a level when there is no data region to scan. It matches the markers
        /// GetSpreadsheetSortDialogCriteriaDataValue returns for cells without a color or icon.
        /// </summary>
        private object GetSpreadsheetSortDialogCriteriaDefaultDataValue(SpreadsheetSortDialogConditionType spreadsheetSortDialogConditionType)
        {
            switch (spreadsheetSortDialogConditionType)
            {
                case SpreadsheetSortDialogConditionType.OrderedSortCondition:
                case SpreadsheetSortDialogConditionType.CustomListSortCondition:
                    // these conditions aren't valid for WinSpreadsheet's implementation of the SortDialog, so throw an exception
                    throw new ArgumentOutOfRangeException();

                case SpreadsheetSortDialogConditionType.FillSortCondition:
                    return CellFill.NoColor;

                case SpreadsheetSortDialogConditionType.FontColorSortCondition:
                    return WorkbookColorInfo.Automatic;

                case SpreadsheetSortDialogConditionType.IconSortCondition:
                    return SpreadsheetUtilities.NoIcon;
            }

            return null;
        }

        /// <summary>
        /// Text for one criteria entry. NoColor and gradient fills get fixed localized texts, a
        /// pattern fill is named by its background color, and a WorkbookColorInfo is named by its
        /// own color. Null and any unmatched value give an empty string.
        /// </summary>
        private string GetSpreadsheetSortDialogSortCriteriaDisplayText(object data)
        {
            if (data == null)
                return string.Empty;

            var workbook = this.spreadsheet.Workbook;


            WorkbookColorInfo wbkColor = null;
            var cellFill = data as CellFill;
            if (cellFill != null)
            {
                if (cellFill == CellFill.NoColor)
                    return SpreadsheetUtilities.GetResourceString(this.spreadsheet, "SortDialog_CellFill_NoColor");

                if (cellFill is CellFillRectangularGradient || cellFill is CellFillLinearGradient)
                {
                    return SpreadsheetUtilities.GetResourceString(this.spreadsheet, "SortDialog_CellFill_Gradient");
                }

                // A pattern fill falls through to the color branch with its background color. Any
                // other fill leaves wbkColor null, and the cast below then finds no
                // WorkbookColorInfo in it.
                var pattern = cellFill as CellFillPattern;
                if (pattern != null)
                    wbkColor = pattern.BackgroundColorInfo;
            }

            if (null == wbkColor)
                wbkColor = data as WorkbookColorInfo;

            if (null != wbkColor)
                return this.GetColorDisplayName(wbkColor);

            // Matches only the exact tuple type built by the icon branch of
            // GetSpreadsheetSortDialogCriteriaDataValue.
            var tuple = data as Tuple<FormatConditionIconSet, int?>;
            if (null != tuple)
            {
                int? iconIndex = tuple.Item2;
                // A tuple with an index shows a single space rather than text. A tuple with a null
                // index shows the localized no-cell-icon text.
                if(iconIndex != null)
                    return " ";

                return this.spreadsheet.GetResourceString("SortDialog_ConditionalFormatIcon_NoCellIcon");
            }

            return string.Empty;
        }

        /// <summary>
        /// False when nothing is selected or when the wrapper's own Index falls outside the list;
        /// otherwise true only for the selected position.
        /// </summary>
        internal bool IsActive(SortConditionWrapper sortConditionWrapper)
        {
            if (this.ActiveRowIndex == null)
                return false;

            int index = sortConditionWrapper.Index;
            if (index < 0 || index >= this.SortConditionWrappers.Count)
                return false;

            return index == this.ActiveRowIndex.Value;
        }

        /// <summary>
        /// Only stored worksheet sort conditions are range-checked. Column-wise, the wrapper's
        /// AbsoluteColumnIndex must lie within the target's columns. Row-wise, the same value is
        /// checked against the target's rows. Example: with target columns 2 to 5, a condition on
        /// column 7 is rejected. Every other context accepts every condition.
        /// </summary>
        private bool IsSortConditionValidForTargetSortRegion(SortConditionWrapper sortConditionWrapper)
        {
            switch (this.sortContext)
            {
                case SortContext.WorksheetSortSettings:

                    int columnIndex = sortConditionWrapper.AbsoluteColumnIndex;
                    var sortOrientation = this.SortOrientation;

                    switch (sortOrientation)
                    {
                        case WorksheetSortType.ColumnWise:

                            if (columnIndex < this.targetSortRegionAddress.FirstColumnIndex ||
                                columnIndex > this.targetSortRegionAddress.LastColumnIndex)
                            {
                                return false;
                            }
                            break;

                        case WorksheetSortType.RowWise:
                            if (columnIndex < this.targetSortRegionAddress.FirstRowIndex ||
                                columnIndex > this.targetSortRegionAddress.LastRowIndex)
                            {
                                return false;
                            }
                            break;
                    }
                    break;

                case SortContext.Selection:
                case SortContext.Table:
                    break;
            }

            return true;
        }

        private bool HasActiveRow
        {
            get { return this.ActiveRowIndex.HasValue; }
        }

        private void InsertSortCondition(int index, SortConditionWrapper sortConditionWrapper)
        {
            this.SortConditionWrappers.Insert(index, sortConditionWrapper);
        }

        /// <summary>
        /// Moves the selected level one place and keeps it selected. CanMoveUp and CanMoveDown
        /// guard the bounds, so index 0 never moves up and the last index never moves down. The
        /// Move action runs the collection handler, which relabels levels when position 0 is
        /// involved.
        /// </summary>
        private void MoveActiveRow(bool up)
        {
            bool condition = up ? this.CanMoveUp : this.CanMoveDown;
            int delta = up ? -1 : 1;

            if (condition)
            {
                int oldIndex = this.ActiveRowIndex.Value;
                int newIndex = oldIndex + delta;

                this.SortConditionWrappers.Move(oldIndex, newIndex);
                this.ActiveRowIndex = newIndex;
            }
        }

        /// <summary>
        /// The ActiveRowIndex setter already raises the change when the value differs. With
        /// forceNotification the event is also raised when the index stays the same. Deleting level
        /// 1 of 3 is one such case: another wrapper now sits at index 1, and bound views still need
        /// to refresh.
        /// </summary>
        private void SetActiveRowIndex(int? newActiveRowIndex, bool forceNotification)
        {
            int? oldActiveRowIndex = this.ActiveRowIndex;
            this.ActiveRowIndex = newActiveRowIndex;
            if (forceNotification)
            {
                if (oldActiveRowIndex == newActiveRowIndex)
                    FireActiveRowIndexChanged(oldActiveRowIndex, this.ActiveRowIndex);
            }
        }

        private void UpdateOrAddSortDirectionListItem(object dataValue, string displayText, BindingList<ComboBoxListItem> sortDirectionListItems, int index)
        {
            ComboBoxListItem sortDirectionListItem;
            // An existing item at this position is reused, with its value and text overwritten,
            // and is never replaced by a new object. Callers fill positions in order 0, 1, 2, 3,
            // so an appended item lands at the requested index.
            if (index < sortDirectionListItems.Count)
            {
                sortDirectionListItem = sortDirectionListItems[index];
                sortDirectionListItem.DataValue = dataValue;
                sortDirectionListItem.DisplayText = displayText;
            }
            else
            {
                sortDirectionListItem = new ComboBoxListItem(dataValue, displayText);
                sortDirectionListItems.Add(sortDirectionListItem);
            }
        }

        /// <summary>
        /// Runs each wrapper's own refresh of its criteria list. It is called after an orientation
        /// change because every list depends on the axis being scanned.
        /// </summary>
        private void VerifyAllColorSortingCriteriaListItems()
        {
            foreach (var wrapper in this.SortConditionWrappers)
                wrapper.VerifyColorSortingCriteriaListItems();
        }

        /// <summary>
        /// Refreshes every level's direction texts, which depend on the orientation and the content
        /// of that level's column.
        /// </summary>
        private void VerifyAllSortDirectionLists()
        {
            foreach (var wrapper in this.SortConditionWrappers)
                this.VerifySortDirectionList(wrapper);
        }

        /// <summary>
        /// Rebuilds one level's color or icon choices from the distinct values found along its
        /// column, or its row in row-wise sorts, within the data region. Ordered and custom-list
        /// levels keep their lists untouched.
        /// </summary>
        internal void VerifyColorSortingCriteriaListItems(SortConditionWrapper sortConditionWrapper)
        {
            var sortConditionType = sortConditionWrapper.SortConditionTypeResolved;
            if (sortConditionType == SpreadsheetSortDialogConditionType.OrderedSortCondition ||
                sortConditionType == SpreadsheetSortDialogConditionType.CustomListSortCondition)
            {
                return;
            }

            // The wrapper's absolute sheet index of the column, or of the row in row-wise sorts.
            int relativeColumnIndex = sortConditionWrapper.AbsoluteColumnIndex;
            var colorValues = sortConditionWrapper.ColorSortingCriteriaListItems;
            // The list is cleared first so it reflects only current data. insertedValues skips
            // repeats, which leaves one entry per distinct value.
            colorValues.Clear();

            var insertedValues = new HashSet<object>();
            ComboBoxListItem listItem;

            // Row-wise, the level's key is a row, so the scan walks across the data region's
            // columns. The key goes in as the row argument and each column j as the column
            // argument.
            if(this.sortOrientation == WorksheetSortType.RowWise)
            {
                int columnIndex = relativeColumnIndex;

                int firstColumnIndex = this.DataRegionAddress.FirstColumnIndex;
                int lastColumnIndex = this.DataRegionAddress.LastColumnIndex;
                
                for (int j = firstColumnIndex; j <= lastColumnIndex; j++)
                {
                    var rowIndex = j;

                    // Column indexes are cast to Int16 because the cell lookup takes its column as
                    // a short.
                    object colorValue = this.GetSpreadsheetSortDialogCriteriaDataValue(columnIndex, (Int16)rowIndex, sortConditionType);

                    if (insertedValues.Contains(colorValue))
                        continue;

                    insertedValues.Add(colorValue);

                    var displayText = this.GetSpreadsheetSortDialogSortCriteriaDisplayText(colorValue);
                    listItem = new ComboBoxListItem(colorValue, displayText);
                    colorValues.Add(listItem);

                }
            }
            else if (this.DataRegionAddress.IsValid)
            {
                // Column-wise with a valid data region, each data row of the level's column is
                // scanned from top to bottom.
                int columnIndex = relativeColumnIndex;

                for (int i = this.DataRegionAddress.FirstRowIndex; i <= this.DataRegionAddress.LastRowIndex; i++)
                {
                    var rowIndex = i;

                    object colorValue = this.GetSpreadsheetSortDialogCriteriaDataValue(rowIndex, (Int16)columnIndex, sortConditionType);

                    if (insertedValues.Contains(colorValue))
                        continue;

                    insertedValues.Add(colorValue);

                    var displayText = this.GetSpreadsheetSortDialogSortCriteriaDisplayText(colorValue);
                    listItem = new ComboBoxListItem(colorValue, displayText);
                    // the automatic color is always placed at the beginning of the list
                    if (listItem.DataValue is WorkbookColorInfo && ((WorkbookColorInfo)listItem.DataValue).IsAutomatic)
                        colorValues.Insert(0, listItem);
                    else
                        colorValues.Add(listItem);
                }
            }
            else
            {
                // if we don't have a worksheet data region address, then insert the "Automatic" item into the list

                var colorValue = this.GetSpreadsheetSortDialogCriteriaDefaultDataValue(sortConditionType);
                // With an invalid data region, e.g. a filter region with no data area, the list
                // holds only the default value for the condition type.
                insertedValues.Add(colorValue);

                var displayText = this.GetSpreadsheetSortDialogSortCriteriaDisplayText(colorValue);
                listItem = new ComboBoxListItem(colorValue, displayText);
                colorValues.Add(listItem);
            }

            // Note: this is done outside the branching if statement above so the editor's Text gets reinitialized
            var containsCurrentColorValue = false;
            // A level whose chosen value no longer appears has its value cleared to null, e.g.
            // after switching to a column whose cells lack that fill.
            foreach (var colorValueItem in colorValues)
            {
                if (SortDialogViewModel.AreColorValuesTheSame(sortConditionWrapper.ColorValue, colorValueItem.DataValue))
                {
                    containsCurrentColorValue = true;
                    break;
                }
            }

            if (!containsCurrentColorValue)
                sortConditionWrapper.ColorValue = null;
        }

        /// <summary>
        /// Keeps the shared Ascending and Descending items with texts that depend on orientation.
        /// The keys are SortDialog_SortDirectionTopOrBottom_Ascending or _Descending column-wise
        /// and SortDialog_SortDirectionLeftOrRight_Ascending or _Descending row-wise.
        /// </summary>
        private void VerifyColorSortDirectionList()
        {
            if (this.colorSortDirectionListItems == null)
                this.colorSortDirectionListItems = new BindingList<ComboBoxListItem>();

            string resourceFormat;
            switch (this.SortOrientation)
            {
                case WorksheetSortType.ColumnWise:
                    {
                        resourceFormat = "SortDialog_SortDirectionTopOrBottom_{0}";
                        break;
                    }
                case WorksheetSortType.RowWise:
                    {
                        resourceFormat = "SortDialog_SortDirectionLeftOrRight_{0}";
                        break;
                    }
                default:
                    {
                        resourceFormat = "SortDialog_SortDirectionTopOrBottom_{0}";
                        break;
                    }
            }

            // Existing items keep their DataValue and only get new text. New items store the
            // SortDirectionWithCustomListOptions value.
            var colorSortDirectionType = SortDirectionWithCustomListOptions.Ascending;

            var resourceKey = String.Format(resourceFormat, colorSortDirectionType.ToString());
            var resourceText = this.spreadsheet.GetResourceString(resourceKey);

            ComboBoxListItem listItem;
            if (this.colorSortDirectionListItems.Count >= 1)
            {
                listItem = this.colorSortDirectionListItems[0];
                listItem.DisplayText = resourceText;
            }
            else
            {
                listItem = new ComboBoxListItem(colorSortDirectionType, resourceText);
                this.colorSortDirectionListItems.Add(listItem);
            }

            colorSortDirectionType = SortDirectionWithCustomListOptions.Descending;
            resourceKey = String.Format(resourceFormat, colorSortDirectionType.ToString());
            resourceText = this.spreadsheet.GetResourceString(resourceKey);

            if (this.colorSortDirectionListItems.Count >= 2)
            {
                listItem = this.colorSortDirectionListItems[1];
                listItem.DisplayText = resourceText;
            }
            else
            {
                listItem = new ComboBoxListItem(colorSortDirectionType, resourceText);
                this.colorSortDirectionListItems.Add(listItem);
            }
        }

        /// <summary>
        /// Picks the row or column wording for the first grid column's caption. Its setter raises
        /// PropertyChanged only when the text actually changes.
        /// </summary>
        private void VerifyColumnColumnHeaderText()
        {
            string resourceName;
            switch (this.SortOrientation)
            {
                case WorksheetSortType.ColumnWise:
                    {
                        resourceName = "SortDialog_Column_ColumnHeader";
                        break;
                    }
                case WorksheetSortType.RowWise:
                    {
                        resourceName = "SortDialog_Row_ColumnHeader";
                        break;
                    }
                default:
                    {
                        resourceName = "SortDialog_Column_ColumnHeader";
                        break;
                    }
            }

            this.ColumnColumnHeaderText = this.GetResourceString(resourceName);
        }

        /// <summary>
        /// Builds the sort-by choices: each item's DataValue is an absolute index, and its text is
        /// a header cell's text, a column name or a row name. With reUseExistingItems false, an
        /// existing list is cleared and every wrapper is reset to relative index 0. With true,
        /// column-wise items are overwritten in place.
        /// </summary>
        private void VerifyHeaderNames(bool reUseExistingItems)
        {
            ComboBoxListItem listItem;

            if (this.headerNamesListItems == null)
            {
                this.headerNamesListItems = new BindingList<ComboBoxListItem>();
            }
            else if (!reUseExistingItems)
            {
                this.headerNamesListItems.Clear();

                foreach (var wrapper in this.SortConditionWrappers)
                    wrapper.SetRelativeColumnIndex(0, true);
            }

            switch (this.sortOrientation)
            {
                case WorksheetSortType.ColumnWise:
                    {
                        // Header names come from the header row when headers apply. Otherwise the
                        // data region only supplies the column span and each column shows its
                        // name.
                        WorksheetRegionAddress regionAddress = this.MyDataHasHeadersResolved ? this.HeaderRegionAddress : this.DataRegionAddress;

                        var firstRowIndex = regionAddress.FirstRowIndex;
                        var firstColumnIndex = regionAddress.FirstColumnIndex;
                        var lastColumnIndex = regionAddress.LastColumnIndex;
                        // The row is read only for header text, and a null row falls back to the
                        // column name.
                        var row = this.worksheet.Rows.GetIfCreated(firstRowIndex);

                        for (int i = firstColumnIndex; i <= lastColumnIndex; i++)
                        {
                            string displayText;

                            // use header names if myDataHasHeaders, otherwise use column names
                            if (this.MyDataHasHeadersResolved && row != null)
                                displayText = Core.SpreadsheetUtilities.GetHeaderNameForDisplay(row, i);
                            else
                            {
                                var colString = FormulaUtilities.CellAddress.GetColumnString(i, false, 16384, (short)-1, false, this.worksheet.Workbook.CellReferenceMode);
                                // Any "$" absolute marker is stripped, so "$C" becomes "C" before
                                // it fills the SortDialog_ColumnName format.
                                colString = colString.Replace("$", string.Empty);
                                displayText = this.spreadsheet.GetResourceString("SortDialog_ColumnName", colString);
                            }

                            // Positions are zero-based within the list. Example: columns 3 to 6
                            // map to items 0 to 3 with DataValues 3 to 6.
                            int itemIndex = i - firstColumnIndex;
                            if (itemIndex < this.headerNamesListItems.Count)
                            {
                                listItem = this.headerNamesListItems[itemIndex];
                                listItem.DataValue = i;
                                listItem.DisplayText = displayText;
                            }
                            else
                            {
                                listItem = new ComboBoxListItem(i, displayText);
                                this.headerNamesListItems.Add(listItem);
                            }
                        }
                        break;
                    }
                // Row-wise, there is one item per data row, named by its row string through
                // SortDialog_RowName. Headers play no part here, and items are always appended.
                case WorksheetSortType.RowWise:
                    {
                        WorksheetRegionAddress regionAddress = this.DataRegionAddress;

                        for (int i = regionAddress.FirstRowIndex; i <= regionAddress.LastRowIndex; i++)
                        {
                            
                            // The row string follows the workbook's format and reference mode, and
                            // any "$" is stripped as for columns.
                            var rowString = FormulaUtilities.CellAddress.GetRowString(i, false, this.worksheet.Workbook.CurrentFormat, 1, false, this.worksheet.Workbook.CellReferenceMode);
                            rowString = rowString.Replace("$", string.Empty);
                            string displayText = spreadsheet.GetResourceString("SortDialog_RowName", rowString);

                            listItem = new ComboBoxListItem(i, displayText);
                            this.headerNamesListItems.Add(listItem);
                        }

                        break;
                    }
            }
        }

        /// <summary>
        /// The header option is editable only for selection and worksheet sort settings sorts in
        /// column-wise orientation. Row-wise, filter and table sorts disable it.
        /// </summary>
        private void VerifyMyDataHasHeaderEnabled()
        {
            switch (this.sortContext)
            {
                case SortContext.Selection:
                case SortContext.WorksheetSortSettings:
                    switch (this.SortOrientation)
                    {
                        case WorksheetSortType.ColumnWise:
                            this.MyDataHasHeadersEnabled = true;
                            break;

                        case WorksheetSortType.RowWise:
                            this.MyDataHasHeadersEnabled = false;
                            break;
                    }
                    break;

                case SortContext.FilterRegion:
                case SortContext.Table:
                    this.MyDataHasHeadersEnabled = false;
                    break;
            }
        }

        /// <summary>
        /// Direction texts depend on the most common content type in the level's column. Items 0
        /// and 1 are always ascending and descending, and items 2 and 3 exist only for custom-list
        /// levels.
        /// </summary>
        internal void VerifySortDirectionList(SortConditionWrapper sortConditionWrapper)
        {
            var sortDirectionListItems = sortConditionWrapper.SortDirectionsListItems;

            bool isColumnWise = this.SortOrientation == WorksheetSortType.ColumnWise;
            // Reads the dataRegionAddress field directly, so it uses the last computed region and
            // does not run VerifySortRegionAddresses itself.
            CellContentType cellContentType = Core.SpreadsheetUtilities.GetMostCommonCellContentType(this.worksheet, this.dataRegionAddress, sortConditionWrapper.RelativeColumnIndex, isColumnWise);

            string resourceTextAscending;
            string resourceTextDescending;

            // The first format fills in the content type and leaves a literal {0} for the
            // direction. For content type T this gives SortDialog_SortDirection_T_{0}, and then
            // SortDialog_SortDirection_T_Ascending.
            string resourceFormat = string.Format("SortDialog_SortDirection_{0}_{1}", cellContentType.ToString(), "{0}");

            var sortDirection = SortDirectionWithCustomListOptions.Ascending;

            string resourceKey = String.Format(resourceFormat, sortDirection.ToString());
            resourceTextAscending = this.spreadsheet.GetResourceString(resourceKey);
            this.UpdateOrAddSortDirectionListItem(sortDirection, resourceTextAscending, sortDirectionListItems, 0);

            sortDirection = SortDirectionWithCustomListOptions.Descending;

            resourceKey = String.Format(resourceFormat, sortDirection.ToString());
            resourceTextDescending = this.spreadsheet.GetResourceString(resourceKey);
            this.UpdateOrAddSortDirectionListItem(sortDirection, resourceTextDescending, sortDirectionListItems, 1);

            if (SpreadsheetSortDialogConditionType.CustomListSortCondition == sortConditionWrapper.SortConditionTypeResolved)
            {
                // for a custom list sort condition, the 3rd and 4th items in the
                // sortDirectionsListItems list are Custom List Ascending and Custom List Descending,
                // in that order
                sortDirection = SortDirectionWithCustomListOptions.AscendingCustomList;
                resourceTextAscending = sortConditionWrapper.GetCustomListDisplayText(true);
                this.UpdateOrAddSortDirectionListItem(sortDirection, resourceTextAscending, sortDirectionListItems, 2);

                sortDirection = SortDirectionWithCustomListOptions.DescendingCustomList;
                resourceTextDescending = sortConditionWrapper.GetCustomListDisplayText(false);
                this.UpdateOrAddSortDirectionListItem(sortDirection, resourceTextDescending, sortDirectionListItems, 3);
            }
            else
            {
                // otherwise the custom list items aren't used, so remove them
                while (sortDirectionListItems.Count > 2)
                    sortDirectionListItems.RemoveAt(2);
            }
        }

        /// <summary>
        /// Recomputes the header and data regions only when the dirty flag is set. Both region
        /// properties call it before returning, so any read after a change of orientation or header
        /// option sees fresh addresses.
        /// </summary>
        private void VerifySortRegionAddresses()
        {
            // this method verifies the in-flight data and header region addresses

            // if we don't need to, bail out early
            if (!this.sortRegionAddressesDirty)
            {
                return;
            }

            var sortTargetAddress = this.targetSortRegionAddress;
            switch (this.sortContext)
            {
                case SortContext.Selection:
                case SortContext.WorksheetSortSettings:
                    {
                        // The header row is the row just above the target when headers sit above
                        // and the target does not start at row 0; otherwise it is the target's
                        // first row. Example: target rows 5 to 20 with headers above give header
                        // row 4.
                        var targetRowIndex = sortTargetAddress.FirstRowIndex;
                        if (this.hasHeadersAboveRegion && sortTargetAddress.FirstRowIndex != 0)
                            --targetRowIndex;

                        this.headerRegionAddress = new WorksheetRegionAddress(targetRowIndex, targetRowIndex, sortTargetAddress.FirstColumnIndex, sortTargetAddress.LastColumnIndex);

                        switch (this.SortOrientation)
                        {
                            case WorksheetSortType.ColumnWise:

                                // Column-wise data start for target rows 5 to 20. With headers
                                // above, the option on gives 5 and the option off gives 4, so the
                                // header row is sorted too. Without headers above, the option on
                                // gives 6 and the option off gives 5.
                                var firstRowIndex = this.hasHeadersAboveRegion ? (this.myDataHasHeaders ? sortTargetAddress.FirstRowIndex : targetRowIndex) :
                                                                                (this.myDataHasHeaders ? sortTargetAddress.FirstRowIndex + 1 : sortTargetAddress.FirstRowIndex);
                                this.dataRegionAddress = new WorksheetRegionAddress(firstRowIndex, sortTargetAddress.LastRowIndex, sortTargetAddress.FirstColumnIndex, sortTargetAddress.LastColumnIndex);
                                break;

                            case WorksheetSortType.RowWise:
                                // Row-wise, the data starts at the header row computed above, so
                                // the row above the target is included when headers sit above.
                                this.dataRegionAddress = new WorksheetRegionAddress(targetRowIndex, sortTargetAddress.LastRowIndex, sortTargetAddress.FirstColumnIndex, sortTargetAddress.LastColumnIndex);
                                break;
                        }
                    }
                    break;

                case SortContext.FilterRegion:
                    {
                        var filterSettings = this.worksheet.FilterSettings;
                        var filterSortAndFilterAreaRegion = filterSettings.SortAndFilterAreaRegion;

                        // Data comes from the filter's sort-and-filter area. Without one, the data
                        // region is InvalidReference, and GetIndexOffset and the criteria lists
                        // fall back to the header region or to default values.
                        this.dataRegionAddress = filterSortAndFilterAreaRegion != null ? filterSortAndFilterAreaRegion.Address : WorksheetRegionAddress.InvalidReference;

                        // the header is contained within the full Region
                        var regionAddress = filterSettings.Region.Address;
                        
                        // The header is the first row of the filter's full region, spanning its
                        // columns.
                        this.headerRegionAddress = new WorksheetRegionAddress(regionAddress.FirstRowIndex, regionAddress.FirstRowIndex, regionAddress.FirstColumnIndex, regionAddress.LastColumnIndex);

                        break;
                    }
                case SortContext.Table:

                    // Table regions come straight from the table's data area and header row.
                    this.dataRegionAddress = this.worksheetTable.DataAreaRegion.Address;
                    this.headerRegionAddress = this.worksheetTable.HeaderRowRegion.Address;

                    break;
            }

            // Every recomputation reports the new data region to initSelection when a callback was
            // given.
            if (this.initSelection != null)
            {
                this.initSelection(this.dataRegionAddress);
            }
            // Cleared last. Setting the orientation or the header option marks it dirty again.
            this.sortRegionAddressesDirty = false;
        }

        #endregion // Private/Internal Methods

        #region Public Methods

        /// <summary>
        /// Appends an empty level with no source condition and fix-up 0, then selects it. The Add
        /// action makes the handler set its label.
        /// </summary>
        public SortConditionWrapper AddNewSortCondition()
        {
            SortConditionWrapper wrapper = new SortConditionWrapper(this, null, 0);
            this.SortConditionWrappers.Add(wrapper);
            this.ActiveRowIndex = this.SortConditionWrappers.Count - 1;
            return wrapper;
        }

        /// <summary>
        /// Writes the dialog state into the settings object for the context. The first wrapper that
        /// fails to convert returns false with its error before the stored conditions are cleared,
        /// although CaseSensitive, and for worksheet sorts also the sort type and region, are
        /// already assigned by then.
        /// </summary>
        internal bool ApplySort(out ApplySortErrorInfo applySortErrorInfo)
        {
            var sortConditionWrappers = this.SortConditionWrappers;

            switch (this.sortContext)
            {
                case SortContext.FilterRegion:
                    {
                        var filterSortSettings = this.worksheet.FilterSettings.SortSettings;
                        filterSortSettings.CaseSensitive = this.CaseSensitive;

                        // Filter conditions are keyed by a RelativeIndex built from each wrapper's
                        // RelativeColumnIndex.
                        List<KeyValuePair<RelativeIndex, SortCondition>> conditions = new List<KeyValuePair<RelativeIndex, SortCondition>>();

                        foreach (SortConditionWrapper wrapper in sortConditionWrappers)
                        {
                            RelativeIndex index = new RelativeIndex(wrapper.RelativeColumnIndex);

                            SortCondition sortCondition;
                            if (!wrapper.TryCreateSortCondition(out sortCondition, out applySortErrorInfo))
                                return false;

                            conditions.Add(new KeyValuePair<RelativeIndex, SortCondition>(index, sortCondition));
                        }

                        // An empty list leaves the stored conditions as they are. Otherwise they
                        // are cleared and replaced in one AddRange, and an exception from either
                        // call becomes the returned error.
                        if (conditions.Count > 0)
                        {
                            try
                            {
                                filterSortSettings.SortConditions.Clear();
                                filterSortSettings.SortConditions.AddRange(conditions);
                            }
                            catch (Exception ex)
                            {
                                applySortErrorInfo = BuildApplySortErrorInfoFromException(ex);
                                return false;
                            }
                        }

                        applySortErrorInfo = null;
                        return true;
                    }
                case SortContext.Selection:
                case SortContext.WorksheetSortSettings:
                    {
                        var sortSettings = this.worksheet.SortSettings;

                        sortSettings.CaseSensitive = this.CaseSensitive;

                        sortSettings.SortType = this.SortOrientation;
                        // The sort region becomes the computed data region, passed in its string
                        // form.
                        sortSettings.SetRegion(DataRegionAddress.ToString());

                        List<KeyValuePair<RelativeIndex, SortCondition>> conditions = new List<KeyValuePair<RelativeIndex, SortCondition>>();

                        foreach (SortConditionWrapper wrapper in sortConditionWrappers)
                        {
                            // The RelativeIndex ctor takes in an adjustment value, not an absolute index.
                            RelativeIndex index = new RelativeIndex(wrapper.RelativeColumnIndex);

                            SortCondition sortCondition;
                            if (!wrapper.TryCreateSortCondition(out sortCondition, out applySortErrorInfo))
                                return false;

                            conditions.Add(new KeyValuePair<RelativeIndex, SortCondition>(index, sortCondition));
                        }

                        if (conditions.Count > 0)
                        {
                            try
                            {
                                if (null != sortSettings.SortConditions)
                                {
                                    sortSettings.SortConditions.Clear();
                                }
                                sortSettings.SortConditions.AddRange(conditions);
                            }
                            catch (Exception ex)
                            {
                                applySortErrorInfo = BuildApplySortErrorInfoFromException(ex);
                                return false;
                            }
                        }

                        applySortErrorInfo = null;
                        return true;
                    }

                case SortContext.Table:
                    {
                        var tableSortSettings = this.worksheetTable.SortSettings;

                        tableSortSettings.CaseSensitive = this.CaseSensitive;

                        List<KeyValuePair<WorksheetTableColumn, SortCondition>> conditions = new List<KeyValuePair<WorksheetTableColumn, SortCondition>>();
                        foreach (SortConditionWrapper wrapper in sortConditionWrappers)
                        {
                            // Table conditions are keyed by table column, so RelativeColumnIndex
                            // serves as a zero-based index into the table's columns.
                            WorksheetTableColumn tableColumn = this.worksheetTable.Columns[wrapper.RelativeColumnIndex];

                            SortCondition sortCondition;
                            if (!wrapper.TryCreateSortCondition(out sortCondition, out applySortErrorInfo))
                                return false;

                            conditions.Add(new KeyValuePair<WorksheetTableColumn, SortCondition>(tableColumn, sortCondition));
                        }

                        if (conditions.Count > 0)
                        {
                            try
                            {
                                tableSortSettings.SortConditions.Clear();
                                tableSortSettings.SortConditions.AddRange(conditions);
                            }
                            catch (Exception ex)
                            {
                                applySortErrorInfo = BuildApplySortErrorInfoFromException(ex);
                                return false;
                            }
                        }

                        applySortErrorInfo = null;
                        return true;
                    }
            }

            // A context outside the three handled cases reports failure with no error info.
            applySortErrorInfo = null;
            return false;
        }

        /// <summary>
        /// Inserts a clone of the selected level directly below it and selects the clone. The Add
        /// action then relabels it and, when needed, the level after it.
        /// </summary>
        public void CopyActiveCondition()
        {
            var activeCondition = this.GetActiveSortCondition();

            if (activeCondition != null)
            {
                var sourceCondition = this.SortConditionWrappers[this.activeRowIndex.Value];
                if(null != sourceCondition)
                {
                    var condition = sourceCondition.Clone();

                    var newIndex = this.ActiveRowIndex.Value + 1;
                    this.InsertSortCondition(newIndex, condition);
                    // The new index always differs from the old one, so the setter raises the
                    // change and the forced path adds nothing.
                    this.SetActiveRowIndex(newIndex, true);
                }
            }
        }

        /// <summary>
        /// Removes the selected level. The selection stays on the same index, moves up one when the
        /// last level was removed, and is cleared when the list becomes empty. Example: with 3
        /// levels and index 2 selected, the selection moves to 1; deleting index 1 of 3 keeps index
        /// 1, and the change is forced because the value did not change.
        /// </summary>
        public void DeleteActiveSortCondition()
        {
            if (this.HasActiveRow)
            {
                ObservableCollection<SortConditionWrapper> sortConditions = this.SortConditionWrappers;
                int value = this.ActiveRowIndex.Value;
                int? newActiveRowIndex = value;
                sortConditions.RemoveAt(value);
                if (sortConditionWrappers.Count == 0)
                    newActiveRowIndex = null;
                else
                {
                    if (sortConditionWrappers.Count == newActiveRowIndex)
                        newActiveRowIndex = newActiveRowIndex - 1;
                }
                this.SetActiveRowIndex(newActiveRowIndex, true);
            }
        }

        public void MoveActiveRowDown()
        {
            this.MoveActiveRow(false);
        }

        public void MoveActiveRowUp()
        {
            this.MoveActiveRow(true);
        }

        /// <summary>
        /// The header option that actually applies. Row-wise selection and worksheet sorts never
        /// use headers, whatever the stored choice; every other case returns the stored value.
        /// </summary>
        public bool MyDataHasHeadersResolved
        {
            get
            {
                switch (this.sortContext)
                {
                    case SortContext.Selection:
                    case SortContext.WorksheetSortSettings:
                        switch (this.SortOrientation)
                        {
                            default:
                            case WorksheetSortType.ColumnWise:
                                return this.myDataHasHeaders;
                            case WorksheetSortType.RowWise:
                                return false;
                        }
                    
                    case SortContext.FilterRegion:
                    case SortContext.Table:
                        return this.myDataHasHeaders;
                }

                return this.myDataHasHeaders;
            }
        }

        /// <summary>
        /// Raises the typed event first and then PropertyChanged for ActiveRowIndex, so both kinds
        /// of listener see every change.
        /// </summary>
        protected void OnActiveRowIndexChanged(int? oldActiveRowIndex, int? newActiveRowIndex)
        {
            if (this.ActiveRowIndexChanged != null)
            {
                var args = new ActiveRowIndexChangedEventArgs(oldActiveRowIndex, newActiveRowIndex);
                this.ActiveRowIndexChanged(this, args);
            }

            this.OnPropertyChanged("ActiveRowIndex");
        }

        /// <summary>
        /// Runs dependent updates before notifying listeners, so PropertyChanged handlers see
        /// refreshed lists.
        /// </summary>
        protected void OnPropertyChanged(string propertyName)
        {
            switch (propertyName)
            {
                case "SortOrientation":
                    // Order matters here. Marking the regions dirty first makes VerifyHeaderNames
                    // read region addresses for the new orientation, and every later rebuild then
                    // uses those addresses.
                    this.sortRegionAddressesDirty = true;
                    this.VerifyHeaderNames(false);
                    this.VerifyColumnColumnHeaderText();
                    this.VerifyColorSortDirectionList();
                    this.VerifyMyDataHasHeaderEnabled();
                    this.VerifyAllSortDirectionLists();
                    this.VerifyAllColorSortingCriteriaListItems();
                    break;
                case "MyDataHasHeaders":
                    // Toggling headers only relabels the existing header items. The setter has
                    // already marked the regions dirty, so the next region read reflects the new
                    // choice.
                    this.VerifyHeaderNames(true);
                    break;
            }

            // Copying the delegate to a local keeps a subscriber that detaches between the check
            // and the call from causing a null invocation.
            PropertyChangedEventHandler handler = this.PropertyChanged;
            if (handler != null)
                handler(this, new PropertyChangedEventArgs(propertyName));
        }

        #endregion // Public Methods

        #region Internal Properties

        /// <summary>
        /// Lazy: recomputes both region addresses when dirty, then returns the stored data region.
        /// </summary>
        internal WorksheetRegionAddress DataRegionAddress
        {
            get
            {
                this.VerifySortRegionAddresses();
                return this.dataRegionAddress;
            }
        }

        /// <summary>
        /// Same lazy recomputation as DataRegionAddress, returning the header row.
        /// </summary>
        internal WorksheetRegionAddress HeaderRegionAddress
        {
            get
            {
                this.VerifySortRegionAddresses();
                return this.headerRegionAddress;
            }
        }

        internal Spreadsheet Spreadsheet
        {
            get { return this.spreadsheet; }
        }

        #endregion // Internal Properties

        #region Public Properties

        /// <summary>
        /// Assigning the current value does nothing. Any change raises ActiveRowIndexChanged and
        /// then PropertyChanged. The value is not range-checked against the list here.
        /// </summary>
        public int? ActiveRowIndex
        {
            get { return this.activeRowIndex; }
            set
            {
                int? oldActiveRowIndex = this.activeRowIndex;
                int? newActiveRowIndex = value;
                if (oldActiveRowIndex == newActiveRowIndex)
                    return;

                this.activeRowIndex = value;

                FireActiveRowIndexChanged(oldActiveRowIndex, newActiveRowIndex);
            }
        }

        /// <summary>
        /// This caption and the others below are looked up through GetResourceString on every read.
        /// </summary>
        public string AddLevelButtonText { get { return this.GetResourceString("SortDialog_AddLevel"); } }

        /// <summary>
        /// Fixed at construction by the sort context.
        /// </summary>
        public bool AllowSortingLeftToRight { get { return this.allowSortingLeftToRight; } }

        public string CancelButtonText { get { return this.GetResourceString("SortDialog_Cancel"); } }

        /// <summary>
        /// Copy and delete are available whenever a level is selected.
        /// </summary>
        public bool CanCopyLevel { get { return this.HasActiveRow; } }

        public bool CanDeleteLevel { get { return this.HasActiveRow; } }

        /// <summary>
        /// Example: with 3 levels, index 2 cannot move down and index 0 cannot move up.
        /// </summary>
        public bool CanMoveDown
        {
            get
            {
                if (!this.HasActiveRow)
                    return false;

                int index = this.ActiveRowIndex.Value;
                bool canMoveDown = index < this.SortConditionWrappers.Count - 1;

                return canMoveDown;
            }
        }

        public bool CanMoveUp
        {
            get
            {
                if (!this.HasActiveRow)
                    return false;

                int index = this.ActiveRowIndex.Value;
                bool canMoveUp = index > 0;

                return canMoveUp;
            }
        }

        /// <summary>
        /// Read by ApplySort, which copies it into the sort settings for the context.
        /// </summary>
        public bool CaseSensitive
        {
            get { return this.caseSensitive; }
            set
            {
                if (value == this.caseSensitive)
                    return;

                this.caseSensitive = value;
            }
        }

        public string ColumnColumnHeaderText
        {
            get { return this.columnColumnHeaderText; }
            set
            {
                var text = value;

                // Compared under current-culture rules; unchanged text raises no notification.
                if (String.Compare(columnColumnHeaderText, text, StringComparison.CurrentCulture) == 0)
                    return;

                this.columnColumnHeaderText = text;
                this.OnPropertyChanged("ColumnColumnHeaderText");
            }
        }

        /// <summary>
        /// Built on first read. Later orientation changes refresh its texts through
        /// OnPropertyChanged.
        /// </summary>
        public BindingList<ComboBoxListItem> ColorSortDirectionListItems
        {
            get
            {
                if (this.colorSortDirectionListItems == null)
                    this.VerifyColorSortDirectionList();

                return this.colorSortDirectionListItems;
            }
        }

        public string CopyLevelButtonText { get { return this.GetResourceString("SortDialog_CopyLevel"); } }

        public string DeleteLevelButtonText { get { return this.GetResourceString("SortDialog_DeleteLevel"); } }

        /// <summary>
        /// Built on first read through a full rebuild, then kept in place and updated by
        /// orientation and header changes.
        /// </summary>
        public BindingList<ComboBoxListItem> HeaderNamesListItems
        {
            get
            {
                if (this.headerNamesListItems == null)
                    this.VerifyHeaderNames(false);

                return this.headerNamesListItems;
            }
        }

        public string MoveDownButtonToolTipText { get { return this.GetResourceString("SortDialog_MoveDown"); } }

        public string MoveUpButtonToolTipText { get { return this.GetResourceString("SortDialog_MoveUp"); } }

        /// <summary>
        /// Every assignment, even of the same value, marks the regions dirty and raises
        /// PropertyChanged, which relabels the header names.
        /// </summary>
        public bool MyDataHasHeaders
        {
            get
            {
                return this.myDataHasHeaders;
            }
            set
            {
                this.myDataHasHeaders = value;

                this.sortRegionAddressesDirty = true;

                this.OnPropertyChanged("MyDataHasHeaders");
            }
        }

        /// <summary>
        /// Raises PropertyChanged only on a real change.
        /// </summary>
        public bool MyDataHasHeadersEnabled
        {
            get { return this.myDataHasHeadersEnabled; }
            set
            {
                if (this.myDataHasHeadersEnabled == value)
                    return;

                this.myDataHasHeadersEnabled = value;

                this.OnPropertyChanged("MyDataHasHeadersEnabled");
            }
        }

        public string MyDataHasHeadersText { get { return this.GetResourceString("SortDialog_MyDataHasHeaders"); } }

        public string OkButtonText { get { return this.GetResourceString("SortDialog_OK"); } }

        public string OptionsText { get { return this.GetResourceString("SortDialog_Options"); } }

        public string OrderColumnHeaderText { get { return this.GetResourceString("SortDialog_Order_ColumnHeader"); } }

        public string SortByText { get { return this.GetResourceString("SortDialog_SortBy_Label"); } }

        /// <summary>
        /// Built on first read; the list of condition types does not depend on later state.
        /// </summary>
        public ObservableCollection<ComboBoxListItem> SortConditionTypesListItems
        {
            get
            {
                if(null == this.sortConditionTypesListItems)
                    this.BuildSortConditionTypesList();

                return this.sortConditionTypesListItems;
            }
        }

        /// <summary>
        /// Assigned only by BuildSortConditionsList, which runs during construction, so a bound
        /// view can keep this instance afterwards.
        /// </summary>
        public ObservableCollection<SortConditionWrapper> SortConditionWrappers
        {
            get { return this.sortConditionWrappers; }
        }

        public string SortDialogTitle { get { return this.GetResourceString("SortDialog_Title"); } }

        public string SortOnColumnHeaderText { get { return this.GetResourceString("SortDialog_SortOn_ColumnHeader"); } }

        public string SortOptionsDialogCaseSensitiveText { get { return this.GetResourceString("SortOptionsDialog_CaseSensitive"); } }

        public string SortOptionsDialogCancelButtonText { get { return this.GetResourceString("SortOptionsDialog_Cancel"); } }

        public string SortOptionsDialogSortLeftToRightText { get { return this.GetResourceString("SortOptionsDialog_SortLeftToRight"); } }

        public string SortOptionsDialogSortTopToBottomText { get { return this.GetResourceString("SortOptionsDialog_SortTopToBottom"); } }

        public string SortOptionsDialogTitle { get { return this.GetResourceString("SortOptionsDialog_Title"); } }

        public string SortOptionsDialogOkButtonText { get { return this.GetResourceString("SortOptionsDialog_OK"); } }

        public string SortOptionsDialogOrientationText { get { return this.GetResourceString("SortOptionsDialog_Orientation"); } }

        /// <summary>
        /// A real change triggers the orientation-dependent rebuild in OnPropertyChanged; assigning
        /// the same value does nothing.
        /// </summary>
        public WorksheetSortType SortOrientation
        {
            get { return this.sortOrientation; }
            set
            {
                if (value == this.sortOrientation)
                    return;

                this.sortOrientation = value;

                this.OnPropertyChanged("SortOrientation");
            }
        }

        public string ThenByText { get { return this.GetResourceString("SortDialog_ThenBy_Label"); } }
        #endregion // Public Properties

        #region EventHandlers

        /// <summary>
        /// Keeps the Sort by and Then by labels right as levels are added, removed or moved.
        /// </summary>
        private void sortConditonWrappers_CollectionChanged(object sender, NotifyCollectionChangedEventArgs e)
        {
            // The label for an item depends on whether that item is the first one or not.
            switch (e.Action)
            {
                case NotifyCollectionChangedAction.Remove:
                    // Removing the first level promotes the next one to first, so only the new
                    // item at index 0 needs relabeling.
                    if (e.OldStartingIndex == 0 && this.sortConditionWrappers.Count > 0)
                        this.sortConditionWrappers[0].VerifySortbyLabelText();
                    break;
                case NotifyCollectionChangedAction.Move:
                    // A move from or to position 0 changes which wrappers are first and second, so
                    // both are relabeled.
                    if (e.OldStartingIndex == 0 || e.NewStartingIndex == 0)
                    {
                        if (this.sortConditionWrappers.Count > 0)
                            this.sortConditionWrappers[0].VerifySortbyLabelText();

                        if (this.sortConditionWrappers.Count > 1)
                            this.sortConditionWrappers[1].VerifySortbyLabelText();
                    }
                    break;
                case NotifyCollectionChangedAction.Add:
                    // New items get their label. An insert at position 0 also demotes the old
                    // first item, now at index 1.
                    foreach (SortConditionWrapper newWrapper in e.NewItems)
                        newWrapper.VerifySortbyLabelText();

                    if (e.NewStartingIndex == 0 && this.sortConditionWrappers.Count > 1)
                        this.sortConditionWrappers[1].VerifySortbyLabelText();
                    break;
                // Replace and any unlisted action change no labels here.
                case NotifyCollectionChangedAction.Replace:
                    break;
            }
        }

        #endregion
    }
}
