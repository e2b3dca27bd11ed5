/*
 * Binds a spreadsheet sort view model to a Windows Forms dialog by keeping one SortCriteriaRow
 * control per sort condition wrapper, stacked below the header labels inside the levels panel, in
 * the same order as the view model's collection. The buttons only call view model commands. The
 * view model then raises CollectionChanged, ActiveRowIndexChanged and PropertyChanged, and the
 * handlers here insert, delete, swap or rebuild row controls and refresh the button states. Rows
 * are first built when the form is shown, and only then is CollectionChanged hooked. OK applies
 * the sort inside an undoable transaction and keeps the dialog open when the view model reports an
 * error.
 */
using System;
using System.Collections.Generic;
using System.Collections.Specialized;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

using Infragistics.Controls.Grids.Core;
using Infragistics.Controls.Grids.Dialogs;

using DialogResult = System.Windows.Forms.DialogResult;

namespace Infragistics.Win.UltraWinSpreadsheet.Dialogs
{
	// The control library also names a PropertyChangedEventArgs; these dialogs use the framework one.
	using PropertyChangedEventArgs = System.ComponentModel.PropertyChangedEventArgs;

    internal partial class SortDialog : Form
    {
        #region Members

        /// <summary>
        /// Source of every label text, button state and sort condition; row controls are created
        /// against the same instance.
        /// </summary>
        private SortDialogViewModel sortDialogViewModel;
        private UltraSpreadsheet spreadsheet;
        /// <summary>
        /// Created on first use by OptionsDialog and reused afterwards.
        /// </summary>
        private SortOptionsDialog optionsDialog;
        /// <summary>
        /// Row controls kept index-for-index with SortConditionWrappers; the positioning math and
        /// the collection change handlers both rely on that match.
        /// </summary>
        private List<SortCriteriaRow> sortCriteriaRows = new List<SortCriteriaRow>();

        #endregion Members

        #region Constructor

        /// <summary>
        /// Initializes a new instance of SortDialog
        /// </summary>
        /// <param name="spreadsheet"></param>
        /// <param name="sortDialogViewModel"></param>
        public SortDialog(UltraSpreadsheet spreadsheet, SortDialogViewModel sortDialogViewModel)
        {
            // The designer controls must exist before any handler below can touch them.
            this.InitializeComponent();

            this.sortDialogViewModel = sortDialogViewModel;
            this.spreadsheet = spreadsheet;

            // These two events are hooked at once, while CollectionChanged is hooked only in
            // InitializeUI after the first build, so no collection change is replayed onto rows
            // that were never created.
            this.sortDialogViewModel.ActiveRowIndexChanged += this.sortDialogViewModel_ActiveRowIndexChanged;
            this.sortDialogViewModel.PropertyChanged += this.sortDialogViewModel_PropertyChanged;

            // Row creation is deferred until the form is first displayed.
            this.Shown += this.SortDialog_Shown;
        }

        #endregion Constructor

        #region Methods

        #region Private Methods
        /// <summary>
        /// Appends at index Count, so the shift loop in InsertConditionRow runs zero times. With
        /// two rows, the new one gets index 2 and sits two row heights below the labels.
        /// </summary>
        int AddConditionRow(SortConditionWrapper sortConditionWrapper)
        {
            // Get the count.
            int index = this.sortCriteriaRows.Count;

            // Insert at the default index.
            this.InsertConditionRow(index, sortConditionWrapper);

            // Return the index.
            return index;
        }

        /// <summary>
        /// Detaches each row from its parent and disposes it before emptying the list; an empty
        /// list leaves nothing to do.
        /// </summary>
        void ClearAllConditionRows()
        {
            foreach (var sortCriteriaRow in this.sortCriteriaRows)
            {
                sortCriteriaRow.Parent.Controls.Remove(sortCriteriaRow);
                sortCriteriaRow.Dispose();
            }

            this.sortCriteriaRows.Clear();
        }

        /// <summary>
        /// The row is taken out of the list first, so indices from index onward now hold only the
        /// rows that were below it, and each moves up one height. Example: with four rows, deleting
        /// index 1 moves the former rows 2 and 3 up into slots 1 and 2. An index outside the list
        /// throws from the List indexer.
        /// </summary>
        void DeleteConditionRowAt(int index)
        {
            var sortCriteriaRow = this.sortCriteriaRows[index];
            this.sortCriteriaRows.RemoveAt(index);
            sortCriteriaRow.Parent.Controls.Remove(sortCriteriaRow);
            sortCriteriaRow.Dispose();

            // need to shift up any rows below it.
            for (int i = this.sortCriteriaRows.Count - 1; i >= index; i--)
            {
                var sortCriteriaRow2 = this.sortCriteriaRows[i];
                this.ShiftRowUp(sortCriteriaRow2);
            }
        }

        /// <summary>
        /// Top of a slot = bottom of the header labels + index × height of the first row, so all
        /// rows are assumed equally tall. Index 0 never reads the list, which lets the first row be
        /// placed into an empty list. Example: labels bottom 13 and row height 30 give index 2 a
        /// top of 73.
        /// </summary>
        int GetRowTop(int index)
        {
            var rowTop = this.tlpLabels.Bottom;
            if (index > 0)
            {
                var row = this.sortCriteriaRows[0];
                rowTop += row.Height * index;
            }

            return rowTop;
        }

        /// <summary>
        /// Returns the neighbour above or below, or null past either end; for example rowIndex 0
        /// with above set gives -1 and so null.
        /// </summary>
        SortCriteriaRow GetRelativeRow(int rowIndex, bool above)
        {
            var relativeRowIndex = (above) ? rowIndex - 1 : rowIndex + 1;

            // Verify the index.
            if (relativeRowIndex < 0 || relativeRowIndex >= this.sortCriteriaRows.Count)
            {
                return null;
            }
            else
            {
                return this.sortCriteriaRows[relativeRowIndex];
            }
        }

        /// <summary>
        /// Setting Checked can raise CheckedChanged, which writes the same value back to the view
        /// model. The rows are built before CollectionChanged is subscribed.
        /// </summary>
        void InitializeUI()
        {
            this.LocalizeStrings();
            this.chkDataHasHeaders.Checked = this.sortDialogViewModel.MyDataHasHeaders;
            this.chkDataHasHeaders.Enabled = this.sortDialogViewModel.MyDataHasHeadersEnabled;

            this.VerifyAllConditionRows();

            // SortConditionWrapper collection change.
            this.sortDialogViewModel.SortConditionWrappers.CollectionChanged += this.sortConditonWrappers_CollectionChanged;
        }

        /// <summary>
        /// The top is computed before the new control enters the list, so the new row takes the
        /// slot at index and every later row is pushed down one height. Example: inserting at 1
        /// among three rows places the new row one height below the labels and moves the old rows 1
        /// and 2 into slots 2 and 3. The row width follows the header labels.
        /// </summary>
        void InsertConditionRow(int index, SortConditionWrapper sortConditionWrapper)
        {
            // Create the new row control.
            var control = new SortCriteriaRow(this.spreadsheet, this.sortDialogViewModel, sortConditionWrapper);

            // Get the top of the new row.
            var rowTop = this.GetRowTop(index);

            // allow the control to resize horizontally.
            control.Anchor = (AnchorStyles.Top | AnchorStyles.Left | AnchorStyles.Right);

            // Position it.
            control.SetBounds(0, rowTop, this.tlpLabels.Width, control.Height);

            // Add it to the list.
            this.pnlLevels.Controls.Add(control);
            this.sortCriteriaRows.Insert(index, control);

            // Shift all the rows after this one down.
            for (int i = index + 1; i < this.sortCriteriaRows.Count; i++)
            {
                var sortCriteriaRow = this.sortCriteriaRows[i];
                this.ShiftRowDown(sortCriteriaRow);
            }
        }

        /// <summary>
        /// All visible text comes from the view model, and the column header goes through
        /// VerifyColumnLabelText so the PropertyChanged handler can refresh it alone.
        /// </summary>
        private void LocalizeStrings()
        {
            // SortDialog title.
            this.Text = this.sortDialogViewModel.SortDialogTitle;

            // PushButtons.
            this.btnOK.Text = this.sortDialogViewModel.OkButtonText;
            this.btnCancel.Text = this.sortDialogViewModel.CancelButtonText;
            this.btnAddLevel.Text = this.sortDialogViewModel.AddLevelButtonText;
            this.btnDeleteLevel.Text = this.sortDialogViewModel.DeleteLevelButtonText;
            this.btnCopyLevel.Text = this.sortDialogViewModel.CopyLevelButtonText;

            // Column header texts.
            this.VerifyColumnLabelText();
            this.lblSortOn.Text = this.sortDialogViewModel.SortOnColumnHeaderText;
            this.lblOrder.Text = this.sortDialogViewModel.OrderColumnHeaderText;

            // ToolTips
            this.toolTip1.SetToolTip(this.btnMoveDown, this.sortDialogViewModel.MoveDownButtonToolTipText);
            this.toolTip1.SetToolTip(this.btnMoveUp, this.sortDialogViewModel.MoveUpButtonToolTipText);

            // The Options button.
            this.btnOptions.Text = this.sortDialogViewModel.OptionsText;

            // Checkbox.
            this.chkDataHasHeaders.Text = this.sortDialogViewModel.MyDataHasHeadersText;
        }

        /// <summary>
        /// Moves the row down by exactly its own height by making its old bottom its new top;
        /// ShiftRowUp below is the mirror step.
        /// </summary>
        void ShiftRowDown(SortCriteriaRow sortCriteriaRow, bool updateActiveRowIndex = true)
        {
            sortCriteriaRow.Top = sortCriteriaRow.Bottom;
        }

        void ShiftRowUp(SortCriteriaRow sortCriteriaRow, bool updateActiveRowIndex = true)
        {
            sortCriteriaRow.Top -= sortCriteriaRow.Height;
        }

        /// <summary>
        /// Mirrors a view model move in which the two indices differ by one: the row at the lower
        /// index is reinserted at the higher one, then each row moves one height the opposite way.
        /// Example: a move from 2 to 1 gives index1 1 and index2 2, so the row at 1 goes down into
        /// slot 2 and the row at 2 comes up into slot 1.
        /// </summary>
        void SwapRows(int oldIndex, int newIndex)
        {
            // Get the row indexes. The row at conditionIndex should be moving down one row.
            var index1 = Math.Min(oldIndex, newIndex);
            var index2 = Math.Max(oldIndex, newIndex);

            // The order of rows in the datamodel has already been changed, update the UI to have the rows in the correct positions.
            var sortCriteriaRow1 = this.sortCriteriaRows[index1];
            var sortCriteriaRow2 = this.sortCriteriaRows[index2];

            // reindex the rows in the list.
            this.sortCriteriaRows.RemoveAt(index1);
            this.sortCriteriaRows.Insert(index2, sortCriteriaRow1);

            // Update the positions.
            this.ShiftRowDown(sortCriteriaRow1);
            this.ShiftRowUp(sortCriteriaRow2);

            // update the active states.
            sortCriteriaRow1.VerifyActiveState();
            sortCriteriaRow2.VerifyActiveState();

            // Update button states.
            this.VerifyButtonsEnabled();
        }

        /// <summary>
        /// Refreshes which row is active.
        /// </summary>
        /// <param name="oldActiveIndex"></param>
        /// <param name="newActiveRowIndex"></param>
        private void RefreshActiveRow(int? oldActiveIndex, int? newActiveRowIndex)
        {
            // Update the appearance of the rows.
            if (oldActiveIndex.HasValue)
            {
                // An old index outside the list is ignored, whereas the new index is used
                // unchecked and must name an existing row.
                var oldIndex = oldActiveIndex.Value;

                if (oldIndex >= 0 && oldIndex < this.sortCriteriaRows.Count)
                {
                    this.sortCriteriaRows[oldIndex].VerifyActiveState();
                }
            }

            if (newActiveRowIndex.HasValue)
            {
                var newIndex = newActiveRowIndex.Value;
                this.sortCriteriaRows[newIndex].VerifyActiveState();
            }

            // update enabled states for buttons.
            this.VerifyButtonsEnabled();
        }

        /// <summary>
        /// Full rebuild, used on first show and on a Reset notification; null is passed as the old
        /// index because every earlier row has been disposed.
        /// </summary>
        private void VerifyAllConditionRows()
        {
            // Clear all rows.
            this.ClearAllConditionRows();

            // Build the new rows.
            foreach (var sortCondition in this.sortDialogViewModel.SortConditionWrappers)
            {
                this.AddConditionRow(sortCondition);
            }

            this.RefreshActiveRow(null, this.sortDialogViewModel.ActiveRowIndex);
        }

        /// <summary>
        /// Enablement is read entirely from the view model's Can* flags, so this is rerun after any
        /// change to the active row or the row order.
        /// </summary>
        private void VerifyButtonsEnabled()
        {
            // Verify enabled states based on the current active row and rows list.
            this.btnMoveUp.Enabled = this.sortDialogViewModel.CanMoveUp;
            this.btnMoveDown.Enabled = this.sortDialogViewModel.CanMoveDown;
            this.btnCopyLevel.Enabled = this.sortDialogViewModel.CanCopyLevel;
            this.btnDeleteLevel.Enabled = this.sortDialogViewModel.CanDeleteLevel;
        }

        void VerifyColumnLabelText()
        {
            this.lblColumn.Text = this.sortDialogViewModel.ColumnColumnHeaderText;
        }
        #endregion Private Methods

        #endregion Methods  

        #region Properties

        #region Public Properties

        /// <summary>
        /// Created once with the same spreadsheet and view model, so option changes made in it land
        /// in the state this dialog sorts with.
        /// </summary>
        internal SortOptionsDialog OptionsDialog
        {
            get
            {
                if (this.optionsDialog == null)
                {
                    this.optionsDialog = new SortOptionsDialog(this.spreadsheet, this.sortDialogViewModel);
                }
                return this.optionsDialog;
            }
        }

        #endregion Pulic Properties

        #endregion Properties

        #region Event Handlers

        #region Private Event Handlers

        /// <summary>
        /// Unhooked before initialising so the rows are built only once, even if the form is shown
        /// again.
        /// </summary>
        void SortDialog_Shown(object sender, EventArgs e)
        {
            this.Shown -= this.SortDialog_Shown;
            this.InitializeUI();
        }

        #endregion Private Event Handlers

        #region UI Control Event Handlers

        /// <summary>
        /// Like the other level buttons, this only calls the view model; the rows change when its
        /// collection and active row events come back.
        /// </summary>
        void btnAddLevel_Click(object sender, EventArgs e)
        {
            this.sortDialogViewModel.AddNewSortCondition();
        }

        private void btnCopyLevel_Click(object sender, EventArgs e)
        {
            this.sortDialogViewModel.CopyActiveCondition();
        }

        void btnDeleteLevel_Click(object sender, EventArgs e)
        {
            this.sortDialogViewModel.DeleteActiveSortCondition();
        }

        private void btnMoveDown_Click(object sender, EventArgs e)
        {
            this.sortDialogViewModel.MoveActiveRowDown();
        }

        private void btnMoveUp_Click(object sender, EventArgs e)
        {
            this.sortDialogViewModel.MoveActiveRowUp();
        }

        /// <summary>
        /// The lambda writes success and the error info through captured locals, because the view
        /// model call runs inside the undoable Sort transaction.
        /// </summary>
        void btnOK_Click(object sender, EventArgs e)
        {
            bool success = false;
            SortDialogViewModel.ApplySortErrorInfo sortConditionErrorInfo = null;

            // Apply the sort rules.
            this.spreadsheet.Implementation.ExecuteActionWithUndo(SpreadsheetTransactionOperation.Sort, () =>
                {
                    success = sortDialogViewModel.ApplySort(out sortConditionErrorInfo);
                });

            // With no error info the handler simply returns, leaving the OK button's DialogResult
            // in place, so the form closes.
            if (!success)
            {
                // shouldn't die on us here.
                if (sortConditionErrorInfo == null)
                {
                    return;
                }

                // Dialog shouldn't be closed yet.
                this.DialogResult = DialogResult.None;

                // Actively set the SortCondition row.
                var sortConditionIndex = sortConditionErrorInfo.SortConditionIndex;
                // -1 means the error is not tied to one condition, so no row is activated.
                if (-1 != sortConditionIndex)
                {
                    this.sortDialogViewModel.ActiveRowIndex = sortConditionIndex;

                    // if its color field, we need to focus the color dropdown.
                    var fieldName = sortConditionErrorInfo.FieldName;
                    // For these three fields the row's control named cboColor receives focus after
                    // that row becomes active.
                    if (fieldName == "Cell Color" ||
                        fieldName == "Font Color" ||
                        fieldName == "Conditional Formatting Icon")
                    {
                        this.sortCriteriaRows[sortConditionIndex].FocusControl("cboColor");

                    }
                }

                // Because DialogResult was reset to None above, the message appears over a dialog
                // that stays open for correction.
                MessageBox.Show(this, sortConditionErrorInfo.ErrorMessage);
            }
        }

        private void btnOptions_Click(object sender, EventArgs e)
        {
            this.OptionsDialog.ShowDialog(this);
        }

        /// <summary>
        /// Pushes the new check state straight into the view model.
        /// </summary>
        private void chkDataHasHeaders_CheckedChanged(object sender, EventArgs e)
        {
            CheckBox checkBox = (CheckBox)sender;
            this.sortDialogViewModel.MyDataHasHeaders = checkBox.Checked;
        }

        #endregion // UI Control Event Handlers

        #region SortDialogViewModel Event Handlers

        /// <summary>
        /// Add uses only the first new item at NewStartingIndex, Remove only OldStartingIndex, Move
        /// becomes a two-row swap and Reset rebuilds every row; any other action leaves the rows
        /// unchanged.
        /// </summary>
        void sortConditonWrappers_CollectionChanged(object sender, NotifyCollectionChangedEventArgs e)
        {
            NotifyCollectionChangedAction action = e.Action;

            switch (action)
            {
                case NotifyCollectionChangedAction.Add:
                    {
                        var sortConditionWrapper = (SortConditionWrapper)e.NewItems[0];
                        this.InsertConditionRow(e.NewStartingIndex, sortConditionWrapper);
                        break;
                    }

                case NotifyCollectionChangedAction.Remove:
                    {
                        this.DeleteConditionRowAt(e.OldStartingIndex);
                        break;
                    }

                case NotifyCollectionChangedAction.Move:
                    {
                        var index1 = e.OldStartingIndex;
                        var index2 = e.NewStartingIndex;
                        this.SwapRows(index1, index2);
                        break;
                    }

                case NotifyCollectionChangedAction.Reset:
                    {
                        this.VerifyAllConditionRows();   
                        break;
                    }
            }
        }

        void sortDialogViewModel_ActiveRowIndexChanged(object sender, ActiveRowIndexChangedEventArgs e)
        {
            this.RefreshActiveRow(e.OldActiveRowIndex, e.NewActiveRowIndex);
        }

        /// <summary>
        /// Only the column header text and the headers checkbox enablement are refreshed here;
        /// other property names are ignored.
        /// </summary>
        void sortDialogViewModel_PropertyChanged(object sender, PropertyChangedEventArgs e)
        {
            string propertyName = e.PropertyName;

            // verify the column header.
            if (propertyName == "ColumnColumnHeaderText")
            {
                this.VerifyColumnLabelText();
            }
            // Verify the enabled state of the headers checkbox.
            else if (propertyName == "MyDataHasHeadersEnabled")
            {
                this.chkDataHasHeaders.Enabled = this.sortDialogViewModel.MyDataHasHeadersEnabled;
            }
        }

        #endregion SortDialogViewModel Event Handlers

        #endregion Event Handlers
    }

    /// <summary>
    /// Fetches a named resource string and returns it after passing it through AdjustMnemonics.
    /// </summary>
    static class SpreadsheetDialogUtils
    {
        public static string GetResourceString(string name)
        {
            return Infragistics.Controls.Grids.Core.SpreadsheetUtilities.AdjustMnemonics(SpreadsheetUtilities.GetResourceString(name));
        }
    }  
}
