/*
 * Tests the DisplayDataError sample form. Each test gets a new form, shown and pumped in the
 * constructor and closed in Dispose, and drives its grid "ultraGrid1" through helpers that find
 * controls by name, make a cell active and reach the DataRow behind a grid row. The tests cover
 * how row and cell errors follow cleared and refilled Processor and Memory values, the dialog that
 * asks for custom error text, completion in the Available column's combo, and the error colouring
 * of the grid. Dialogs are answered by Application.Idle handlers that unhook themselves once they
 * find the visible window.
 */
using System;
using System.Data;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.UltraWinGrid;
using Xunit;

// The forms of the tests share WinForms state: the tests run one at a time.
[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace DisplayDataError.Tests
{
    public class DisplayDataErrorTests : IDisposable
    {
        /// <summary>
        /// xUnit builds one instance of the class per test, so every test starts with a fresh form.
        /// </summary>
        private readonly DisplayDataError form = new DisplayDataError();

        public DisplayDataErrorTests()
        {
            this.form.Show();
            // Lets the form's load and first layout run before any test reads the grid.
            Application.DoEvents();
        }

        public void Dispose()
        {
            this.form.Close();
        }

        private T Find<T>(string name) where T : Control
        {
            // Searches nested controls too; Single throws if the name is missing or found twice.
            return (T)this.form.Controls.Find(name, true).Single();
        }

        private UltraGrid Grid
        {
            get { return this.Find<UltraGrid>("ultraGrid1"); }
        }

        private UltraGridCell ActivateCell(int row, string key)
        {
            UltraGridCell cell = this.Grid.Rows[row].Cells[key];
            // Which cell is active matters: the tests show that errors are only set for edits to
            // the active cell.
            this.Grid.ActiveCell = cell;
            return cell;
        }

        private static DataRow DataRowOf(UltraGridRow row)
        {
            // The grid is bound to a DataTable, so each row's list object is a DataRowView.
            return ((DataRowView)row.ListObject).Row;
        }

        [Fact]
        public void Load_ShowsTheComputers_WithTheUnboundAvailableColumnSetToYes()
        {
            Assert.Equal(5, this.Grid.Rows.Count);
            Assert.Equal("IBM", this.Grid.Rows[0].Cells["Computer"].Value);
            Assert.All(this.Grid.Rows, row => Assert.Equal("Yes", row.Cells["Available"].Value));
            Assert.Equal(SupportDataErrorInfo.RowsAndCells, this.Grid.DisplayLayout.Override.SupportDataErrorInfo);
        }

        [Fact]
        public void InitializeRow_MarksARowWithoutProcessorInError()
        {
            DataTable table = (DataTable)this.Grid.DataSource;
            table.Rows[2]["Processor"] = DBNull.Value;

            // Rebinding the same table makes the grid initialize its rows again, now with row 2's
            // Processor null.
            this.Grid.DataSource = table;

            DataRow row = DataRowOf(this.Grid.Rows[2]);
            Assert.Equal(global::DisplayDataError.Properties.Resources.RowError, row.RowError);
            Assert.Equal(global::DisplayDataError.Properties.Resources.CellError, row.GetColumnError("Processor"));
            // Row 1 keeps its processor, so it gets no error.
            Assert.False(DataRowOf(this.Grid.Rows[1]).HasErrors);
        }

        [Fact]
        public void EmptyingACell_MarksItInError_AndFillingItClearsTheRowsErrors()
        {
            UltraGridCell cell = this.ActivateCell(1, "Memory");

            // Setting the active cell's value directly triggers the check; edit mode is not
            // needed.
            cell.Value = string.Empty;
            Assert.Equal(new[] { "Memory" }, cell.Row.DataErrorInfo.GetColumnsInError().Select(c => c.Key));
            Assert.Equal(global::DisplayDataError.Properties.Resources.RowError, cell.Row.DataErrorInfo.RowError);

            cell.Value = "16 GB";
            Assert.Empty(cell.Row.DataErrorInfo.GetColumnsInError());
            // Once cleared, the row error is the empty string, not null.
            Assert.Equal(string.Empty, cell.Row.DataErrorInfo.RowError);
        }

        [Fact]
        public void EditingACellThatIsNotActive_ChangesNoErrors()
        {
            this.ActivateCell(0, "Computer");
            // Row 1's Memory is emptied while row 0's Computer cell is active, so no column error
            // appears.
            this.Grid.Rows[1].Cells["Memory"].Value = string.Empty;
            Assert.Empty(this.Grid.Rows[1].DataErrorInfo.GetColumnsInError());
        }

        [Fact]
        public void ClearingTheProcessor_WithCustomErrorText_AsksForTheErrorText()
        {
            this.Find<UltraCheckEditor>("chkErrorText").Checked = true;
            UltraGridCell cell = this.ActivateCell(3, "Processor");
            EventHandler answer = null;
            // Runs on each Idle until the dialog is visible, then unhooks itself so it answers
            // once, types the text and presses the dialog's accept button. It is hooked before the
            // value changes because the dialog comes up from that change.
            answer = (s, e) =>
            {
                ErrorDialogWindow dialog = Application.OpenForms.OfType<ErrorDialogWindow>().FirstOrDefault();
                if (dialog == null || !dialog.Visible)
                    return;
                Application.Idle -= answer;
                dialog.txtError.Text = "Pick a processor";
                ((Button)dialog.AcceptButton).PerformClick();
            };
            Application.Idle += answer;

            cell.Value = DBNull.Value;

            Assert.Equal("Pick a processor", cell.Row.DataErrorInfo.GetColumnError("Processor"));
        }

        [Fact]
        public void ClearingTheProcessorInTheCell_KeepsTheErrorTextTypedInTheDialog()
        {
            this.Find<UltraCheckEditor>("chkErrorText").Checked = true;
            UltraGridCell cell = this.ActivateCell(2, "Processor");
            EventHandler answer = null;
            answer = (s, e) =>
            {
                ErrorDialogWindow dialog = Application.OpenForms.OfType<ErrorDialogWindow>().FirstOrDefault();
                if (dialog == null || !dialog.Visible)
                    return;
                Application.Idle -= answer;
                dialog.txtError.Text = "Pick a CPU model";
                ((Button)dialog.AcceptButton).PerformClick();
            };
            Application.Idle += answer;

            // Edits through the grid's own text-box editor: the emptied text is committed as
            // DBNull on leaving edit mode, as the first assert checks.
            this.Grid.PerformAction(UltraGridAction.EnterEditMode);
            this.Grid.Controls.OfType<TextBox>().Single().Text = string.Empty;
            this.Grid.PerformAction(UltraGridAction.ExitEditMode);

            Assert.Equal(DBNull.Value, cell.Value);
            Assert.Equal("Pick a CPU model", cell.Row.DataErrorInfo.GetColumnError("Processor"));
        }

        [Fact]
        public void ClearingTheProcessor_WithoutCustomErrorText_LeavesNoError()
        {
            this.Find<UltraCheckEditor>("chkErrorText").Checked = false;
            UltraGridCell cell = this.ActivateCell(3, "Processor");
            // A stale row error is set first, to show that clearing the processor with the box
            // unchecked removes it and does not just add nothing.
            cell.Row.DataErrorInfo.RowError = "old";

            cell.Value = DBNull.Value;

            Assert.Empty(cell.Row.DataErrorInfo.GetColumnsInError());
            Assert.Equal(string.Empty, cell.Row.DataErrorInfo.RowError);
        }

        [Fact]
        public void CheckingCustomErrorText_AsksForTheTextOfTheLastClearedProcessor()
        {
            UltraCheckEditor check = this.Find<UltraCheckEditor>("chkErrorText");
            check.Checked = false;
            UltraGridCell cell = this.ActivateCell(4, "Processor");
            // The box is unchecked, so this clear opens no dialog; checking the box later asks for
            // this cell's text.
            cell.Value = DBNull.Value;
            EventHandler cancel = null;
            cancel = (s, e) =>
            {
                ErrorDialogWindow dialog = Application.OpenForms.OfType<ErrorDialogWindow>().FirstOrDefault();
                if (dialog == null || !dialog.Visible)
                    return;
                Application.Idle -= cancel;
                dialog.txtError.Text = "ignored";
                ((Button)dialog.CancelButton).PerformClick();
            };
            Application.Idle += cancel;
            // The cancelled dialog must clear this error rather than keep it; the "ignored" typed
            // into it is not used.
            cell.Row.DataErrorInfo.SetColumnError("Processor", "before");

            check.Checked = true;

            Assert.Equal(string.Empty, cell.Row.DataErrorInfo.GetColumnError("Processor"));
        }

        [Fact]
        public void TypingInTheAvailableCell_CompletesFromItsComboEditor()
        {
            this.ActivateCell(2, "Available");
            this.Grid.PerformAction(UltraGridAction.EnterEditMode);
            ComboBox cell = this.Grid.Controls.OfType<ComboBox>().Single();
            // Emptied first, so the single typed "n" decides the completion. OnKeyPress is called
            // through reflection as a real key press would be.
            cell.Text = string.Empty;
            typeof(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic | BindingFlags.Instance).Invoke(cell, new object[] { new KeyPressEventArgs('n') });
            Assert.Equal("No", cell.Text);
            this.Grid.PerformAction(UltraGridAction.ExitEditMode);
            Assert.Equal("No", this.Grid.Rows[2].Cells["Available"].Value);
        }

        [Fact]
        public void EmptyingAMemoryCellByTyping_DrawsItInTheErrorColour()
        {
            UltraGridCell cell = this.ActivateCell(1, "Memory");
            this.Grid.PerformAction(UltraGridAction.EnterEditMode);
            this.Grid.Controls.OfType<TextBox>().Single().Text = string.Empty;
            this.Grid.PerformAction(UltraGridAction.ExitEditMode);
            Assert.Equal(DBNull.Value, cell.Value);
            // Moves the active cell away, so row 1's Memory cell is drawn out of edit mode.
            this.ActivateCell(3, "Memory");

            System.Drawing.Rectangle bounds = cell.GetUIElement(null, null).Rect;
            using (System.Drawing.Bitmap shot = new System.Drawing.Bitmap(this.Grid.Width, this.Grid.Height))
            {
                this.Grid.DrawToBitmap(shot, new System.Drawing.Rectangle(0, 0, this.Grid.Width, this.Grid.Height));
                // A pixel just inside the top-left corner must be yellow, and one 12 pixels in
                // from the right edge at mid-height must be red.
                Assert.Equal(System.Drawing.Color.Yellow.ToArgb(), shot.GetPixel(bounds.X + 2, bounds.Y + 2).ToArgb());
                Assert.Equal(System.Drawing.Color.Red.ToArgb(), shot.GetPixel(bounds.Right - 12, bounds.Y + bounds.Height / 2).ToArgb());
            }
        }
    }

    /// <summary>
    /// Runs the program's non-public Main through reflection. An Idle handler closes the first
    /// visible DisplayDataError and unhooks itself, and the call is expected to return after that
    /// close.
    /// </summary>
    public class ProgramTests
    {
        [Fact]
        public void Main_ShowsTheSample_AndEndsWhenItCloses()
        {
            DisplayDataError shown = null;
            EventHandler closeWhenShown = null;
            closeWhenShown = (s, e) =>
            {
                shown = Application.OpenForms.OfType<DisplayDataError>().FirstOrDefault();
                if (shown != null && shown.Visible)
                {
                    Application.Idle -= closeWhenShown;
                    shown.Close();
                }
            };
            Application.Idle += closeWhenShown;

            typeof(DisplayDataError).Assembly.GetType("DisplayDataError.Program").GetMethod("Main", BindingFlags.Static | BindingFlags.NonPublic).Invoke(null, null);

            Assert.NotNull(shown);
            Assert.True(shown.IsDisposed);
        }
    }
}
