/*
 * Backs the top or bottom N filter dialog. The view model reads the current filter of a worksheet
 * column or a table column and uses it to set the initial direction, percent flag and value. It
 * supplies the direction and items/percent combo box lists from resource strings. It then applies
 * the chosen filter back to the same target. SpreadsheetDialogResult carries a dialog's outcome:
 * the canceled flag, an untyped state object and an error message.
 */
using Infragistics.Documents.Excel;
using Infragistics.Documents.Excel.CalcEngine;
using Infragistics.Documents.Excel.Filtering;
using System;
using System.Collections.Generic;

namespace Infragistics.Controls.Grids.Core.Dialogs
{
    /// <summary>
    /// ErrorMessage defaults to an empty string when the caller gives none.
    /// </summary>
    internal class SpreadsheetDialogResult
    {
        internal SpreadsheetDialogResult(bool canceled, object dialogState, string errorMessage="")
        {
            this.Canceled = canceled;
            this.DialogState = dialogState;
            this.ErrorMessage = errorMessage;
        }

        internal bool Canceled { get; private set; }
        internal object DialogState { get; private set; }
        internal string ErrorMessage { get; private set; }
    }

    /// <summary>
    /// Holds either a worksheet plus a relative column index, or a table column. Which of the two
    /// is set decides where ApplyFilters sends the filter.
    /// </summary>
    internal class TopOrBottomDialogViewModel 
    {
        private Filter filter;
        private TopOrBottomFilterType initialTopOrBottomFilterType;
        private bool initialIsTop;
        private bool initialIsPercent;
        private int initialValue;

        private Worksheet worksheet;
        private int relativeColumnIndex;
        private WorksheetTableColumn worksheetTableColumn;

        #region Constructors
        /// <summary>
        /// The filter is read from the worksheet's FilterSettings at relativeColumnIndex.
        /// worksheetTableColumn stays null, so ApplyFilters later takes the worksheet path.
        /// </summary>
        internal TopOrBottomDialogViewModel(Worksheet worksheet, int relativeColumnIndex)
        {
            this.worksheet = worksheet;
            this.relativeColumnIndex = relativeColumnIndex;
            this.filter = worksheet.FilterSettings.GetFilter(relativeColumnIndex);
            CalculateInitialValues();                       
        }

        /// <summary>
        /// The worksheet is reached through the column's table. relativeColumnIndex keeps its
        /// default of 0, but it goes unused because ApplyFilters takes the table path.
        /// </summary>
        internal TopOrBottomDialogViewModel(WorksheetTableColumn worksheetTableColumn)
        {
            this.worksheetTableColumn = worksheetTableColumn;
            this.worksheet = this.worksheetTableColumn.Table.Worksheet;
            this.filter = worksheetTableColumn.Filter;
            CalculateInitialValues();
        }
        #endregion

        /// <summary>
        /// Any filter that is not a TopOrBottomFilter, including none at all, gives the default Top
        /// with a value of 10. The type is then split into two flags; for example, BottomPercent
        /// sets initialIsTop to false and initialIsPercent to true.
        /// </summary>
        private void CalculateInitialValues()
        {            
            var topOrBottomFilter = filter as TopOrBottomFilter;
            if (topOrBottomFilter != null)
            {
                this.initialTopOrBottomFilterType = topOrBottomFilter.Type;
                this.initialValue = topOrBottomFilter.Value;
            }
            else
            {
                this.initialTopOrBottomFilterType = TopOrBottomFilterType.Top;
                this.initialValue = 10;
            }

            switch (initialTopOrBottomFilterType)
            {
                case TopOrBottomFilterType.TopPercent:
                case TopOrBottomFilterType.Top:
                    this.initialIsTop = true;
                    break;
                case TopOrBottomFilterType.Bottom:
                case TopOrBottomFilterType.BottomPercent:
                    this.initialIsTop = false;
                    break;
            }
            switch (initialTopOrBottomFilterType)
            {
                case TopOrBottomFilterType.TopPercent:
                case TopOrBottomFilterType.BottomPercent:
                    this.initialIsPercent = true;
                    break;
                case TopOrBottomFilterType.Bottom:
                case TopOrBottomFilterType.Top:
                    this.initialIsPercent = false;
                    break;
            }
            
        }

        /// <summary>
        /// Inverse of the split in CalculateInitialValues: (false, true) gives BottomPercent and
        /// (true, false) gives Top.
        /// </summary>
        private static TopOrBottomFilterType GetTopOrBottomFilterType(bool isTop, bool isPercent)
        {
            if (isTop)
            {
                if (isPercent)
                    return TopOrBottomFilterType.TopPercent;
                else
                    return TopOrBottomFilterType.Top;
            }
            else
            {
                if (isPercent)
                    return TopOrBottomFilterType.BottomPercent;
                else
                    return TopOrBottomFilterType.Bottom;
            }
        }

        public void ApplyFilters(bool isTop, bool isPercent, int value)
        {
            TopOrBottomFilterType topOrBottomFilterType = GetTopOrBottomFilterType(isTop, isPercent);
            this.ApplyFilters(topOrBottomFilterType, value);

        }

        /// <summary>
        /// Uses the table column when the view model was built from one, and otherwise the
        /// worksheet's FilterSettings at the stored column index.
        /// </summary>
        public void ApplyFilters(TopOrBottomFilterType topOrBottomFilterType, int value)
        {
            if (this.worksheetTableColumn != null)
            {
                worksheetTableColumn.ApplyTopOrBottomFilter(topOrBottomFilterType, value);
            }
            else
            {
                worksheet.FilterSettings.ApplyTopOrBottomFilter(relativeColumnIndex, topOrBottomFilterType, value);
            }
        }

        /// <summary>
        /// Top comes first with value true and Bottom second with value false, so an item's value
        /// can be passed straight as isTop.
        /// </summary>
        internal static List<ComboBoxListItem> GetTopOrBottomOperatorsList(Spreadsheet spreadsheet)
        {
            var retList = new List<ComboBoxListItem>();

            ComboBoxListItem item;
            bool val = true;
            string resourceKey = "ExcelTopOrBottomFilterDirection_Top_DisplayText";
            string localizedText = spreadsheet.GetResourceString(resourceKey);
            item = new ComboBoxListItem(val, localizedText);
            retList.Add(item);

            val = false;
            resourceKey = "ExcelTopOrBottomFilterDirection_Bottom_DisplayText";
            localizedText = spreadsheet.GetResourceString(resourceKey);
            item = new ComboBoxListItem(val, localizedText);
            retList.Add(item);
            
            return retList;
        }

        /// <summary>
        /// Items comes first with value false and Percent second with value true, so an item's
        /// value matches the isPercent argument.
        /// </summary>
        internal static List<ComboBoxListItem> GetTopOrBottomTypesList(Spreadsheet spreadsheet)
        {
            var retList = new List<ComboBoxListItem>();

            ComboBoxListItem item;
            bool val = false;
            string resourceKey = "ExcelTopOrBottomFilterTypes_Items_DisplayText";
            string localizedText = spreadsheet.GetResourceString(resourceKey);
            item = new ComboBoxListItem(val, localizedText);
            retList.Add(item);

            val = true;
            resourceKey = "ExcelTopOrBottomFilterTypes_Percent_DisplayText";
            localizedText = spreadsheet.GetResourceString(resourceKey);
            item = new ComboBoxListItem(val, localizedText);
            retList.Add(item);

            return retList;
        }
        /// <summary>
        /// These properties return values fixed at construction; later changes to the filter are
        /// not reflected.
        /// </summary>
        public TopOrBottomFilterType InitialTopOrBottomFilterType
        {
            get
            {
                return this.initialTopOrBottomFilterType;
            }
        }

        public int InitialValue
        {
            get { return initialValue; }
        }

        public bool InitialIsTop
        {
            get { return initialIsTop; }
        }

        public bool InitialIsPercent
        {
            get { return initialIsPercent; }
        }


    }

}
