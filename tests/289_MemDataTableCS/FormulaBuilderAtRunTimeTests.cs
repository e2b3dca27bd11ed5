/*
 * Checks the runtime formula-builder form, using the grid found by name and the builder dialog
 * answered from a timer. AnswerDialog is armed before the click that opens the dialog; its tick
 * runs while the dialog is up, applies an action such as SetFormula, and closes the dialog with a
 * chosen result. The tests then read back column formulas, cell values, summaries, and the offered
 * operands captured during the tick. The FunctionInitializing handler is called directly by
 * reflection with hand-made functions of set categories.
 */
using System;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.CalcEngine;
using Infragistics.Win.UltraWinCalcManager.FormulaBuilder;
using Infragistics.Win.UltraWinGrid;
using Xunit;

namespace MemDataTable_CS.Tests
{
    public class FormulaBuilderAtRunTimeTests
    {
        /// <summary>
        /// A function whose only customised member is Category, so the handler's category rule can
        /// be fed any string.
        /// </summary>
        private class TestFunction : UltraCalcFunction
        {
            private readonly string category;
            public TestFunction(string category) { this.category = category; }
            public override string Category { get { return this.category; } }
        }

        private static UltraGrid Grid(Form form)
        {
            // Find searches all nested controls; Single throws unless exactly one control has that
            // name.
            return (UltraGrid)form.Controls.Find("ultraGrid1", true).Single();
        }

        // Runs the action on the formula builder as soon as it shows, then closes it with the result.
        private static void AnswerDialog(Action<FormulaBuilderDialog> action, DialogResult result)
        {
            // A forms timer ticks on the UI thread, so it still runs while the dialog's own
            // message loop holds up PerformClick. It polls every 50 ms until the dialog is open,
            // and it is stopped before the action so a slow action cannot be entered twice.
            // Setting DialogResult then closes the dialog.
            Timer timer = new Timer { Interval = 50 };
            timer.Tick += (s, e) =>
            {
                FormulaBuilderDialog dialog = Application.OpenForms.OfType<FormulaBuilderDialog>().FirstOrDefault();
                if (dialog == null)
                    return;
                timer.Stop();
                action(dialog);
                dialog.DialogResult = result;
            };
            timer.Start();
        }

        private static void SetFormula(FormulaBuilderDialog dialog, string formula)
        {
            dialog.Controls.Find("formulaText", true).Single().Text = formula;
        }

        // Presses the summary button at the right end of the last column's header.
        private static void PressSummaryButtonOfLastColumn(UltraGrid grid)
        {
            MethodInfo onMouseDown = typeof(Control).GetMethod("OnMouseDown", BindingFlags.Instance | BindingFlags.NonPublic);
            // The protected OnMouseDown is invoked with a left click 12 pixels in from the grid's
            // right edge and 4 pixels down; for a grid 400 wide that is (388, 4).
            onMouseDown.Invoke(grid, new object[] { new MouseEventArgs(MouseButtons.Left, 1, grid.ClientSize.Width - 12, 4, 0) });
        }

        [Fact]
        public void Load_BindsTenRows_AndAddsThreeUnboundNoEditColumns()
        {
            FormulaBuilderAtRunTime form = new FormulaBuilderAtRunTime();
            try
            {
                form.Show();
                UltraGridBand band = Grid(form).DisplayLayout.Bands[0];
                Assert.Equal(10, Grid(form).Rows.Count);
                // Six columns are the bound ones plus the three unbound ones added at Load, and
                // the unbound columns are set to NoEdit.
                Assert.Equal(6, band.Columns.Count);
                Assert.Equal(Activation.NoEdit, band.Columns["Unbound 3"].CellActivation);
            }
            finally
            {
                form.Close();
            }
        }

        [Fact]
        public void SelectingOneColumn_EnablesTheButton_AndTheButtonsFormulaFillsTheColumn()
        {
            FormulaBuilderAtRunTime form = new FormulaBuilderAtRunTime();
            try
            {
                form.Show();
                Button button = (Button)form.Controls.Find("buttonSelectedColumnFormulaBuilder", true).Single();
                UltraGridColumn column = Grid(form).DisplayLayout.Bands[0].Columns["Unbound 1"];
                // Selecting exactly one column header is what enables the button.
                Grid(form).Selected.Columns.Add(column.Header);
                Assert.True(button.Enabled);

                AnswerDialog(d => SetFormula(d, "[Column 1] * 2"), DialogResult.OK);
                button.PerformClick();
                Assert.Equal("[Column 1] * 2", column.Formula);
                // Each row's unbound value must be twice its Column 1 value; for example, 3
                // becomes 6.0. The value is compared as a double, because the formula result is
                // numeric.
                foreach (UltraGridRow row in Grid(form).Rows)
                    Assert.Equal(2.0 * (int)row.Cells["Column 1"].Value, row.Cells[column].Value);
            }
            finally
            {
                form.Close();
            }
        }

        [Fact]
        public void SummaryButton_AddsASummaryOfTheFormula_OfferingOnlyItsOwnColumn_AndCancelRemovesANewOne()
        {
            FormulaBuilderAtRunTime form = new FormulaBuilderAtRunTime();
            try
            {
                form.Show();
                UltraGridBand band = Grid(form).DisplayLayout.Bands[0];
                // The summary's formula refers to this column, so it is given a formula first; the
                // summary is keyed "Summary" plus the column key.
                band.Columns["Unbound 3"].Formula = "[Column 1] + 1";
                AnswerDialog(d => SetFormula(d, "sum([Unbound 3])"), DialogResult.Cancel);
                PressSummaryButtonOfLastColumn(Grid(form));
                // Cancel must remove the summary it had just created, so no summary with that key
                // exists afterwards.
                Assert.False(band.Summaries.Exists("SummaryUnbound 3"));

                // The operand list is captured inside the tick, because the dialog is closed by
                // the time the assertions run.
                string[] operands = null;
                AnswerDialog(d =>
                {
                    operands = ((ListBox)d.Controls.Find("operandList", true).Single()).Items.Cast<string>().ToArray();
                    SetFormula(d, "sum([Unbound 3])");
                }, DialogResult.OK);
                PressSummaryButtonOfLastColumn(Grid(form));

                Assert.Equal(new[] { "Unbound 3" }, operands);
                SummarySettings summary = band.Summaries["SummaryUnbound 3"];
                Assert.Equal("sum([Unbound 3])", summary.Formula);
                Assert.Equal(SummaryDisplayAreas.Default, summary.SummaryDisplayArea);
                // Each of the 10 rows adds 1 to its Column 1 value, so the sum is the Column 1
                // total plus 10; for example, 45 gives "55".
                Assert.Equal((Grid(form).Rows.Sum(r => (int)r.Cells["Column 1"].Value) + 10).ToString(), Grid(form).Rows.SummaryValues["SummaryUnbound 3"].SummaryText);
            }
            finally
            {
                form.Close();
            }
        }

        [Fact]
        public void FunctionInitializing_HidesInformationLogicalAndTextFunctionsOnly()
        {
            FormulaBuilderAtRunTime form = new FormulaBuilderAtRunTime();
            try
            {
                // The handler is invoked directly with a null sender, and the form is never shown,
                // so only Dispose is needed.
                MethodInfo handler = typeof(FormulaBuilderAtRunTime).GetMethod("formulaBuilder_FunctionInitializing", BindingFlags.Instance | BindingFlags.NonPublic);
                foreach (string category in new[] { "Information", "Logical", "TextAndData", "Math", "logical" })
                {
                    FunctionInitializingEventArgs e = new FunctionInitializingEventArgs(new TestFunction(category), null);
                    handler.Invoke(form, new object[] { null, e });
                    // Only the three exact category names are cancelled; "Math" and the lower-case
                    // "logical" stay, so the comparison is case-sensitive.
                    Assert.Equal(category == "Information" || category == "Logical" || category == "TextAndData", e.Cancel);
                }
            }
            finally
            {
                form.Dispose();
            }
        }
    }
}
