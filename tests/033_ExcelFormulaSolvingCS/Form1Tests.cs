/*
 * Tests the formula-solving form. Loading fills a 20-row grid and the reference-mode, format and
 * formula lists. The reference mode changes which formulas are offered, choosing a formula enables
 * Apply, and Apply solves the combo's text and shows either the result or an error. Apply's
 * outcome depends on the mode, format and active cell that the test set before calling it.
 * ProgramTests runs the entry point with an idle handler that closes the shown form so that Main
 * returns. The assembly attribute turns off parallel test runs across the assembly.
 */
using System;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Documents.Excel;
using Infragistics.Win.Misc;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.UltraWinGrid;
using Xunit;

// The forms of the tests share WinForms state: the tests run one at a time.
[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace Excel_Formula_Solving_CS.Tests
{
    public class Form1Tests : IDisposable
    {
        private readonly Form1 form = new Form1();

        public Form1Tests()
        {
            this.form.Show();
            Application.DoEvents();
        }

        public void Dispose()
        {
            this.form.Close();
        }

        private T Find<T>(string name) where T : Control
        {
            return (T)this.form.Controls.Find(name, true).Single();
        }

        /// <summary>
        /// The text is set directly rather than picked from the list, so any formula can be tried.
        /// The result is read straight after PerformClick, with no message pump in between.
        /// </summary>
        private string Apply(string formula)
        {
            this.Find<UltraComboEditor>("cmbFormula").Text = formula;
            this.Find<UltraButton>("btnApplyFormula").PerformClick();
            return this.Find<UltraTextEditor>("txtResult").Text;
        }

        [Fact]
        public void Load_FillsTheGridAndTheModeAndFormatLists()
        {
            Assert.Equal(20, this.Find<UltraGrid>("ugData").Rows.Count);
            Assert.Equal(CellReferenceMode.A1, (CellReferenceMode)this.Find<UltraComboEditor>("cmbCellReferenceMode").SelectedItem.DataValue);
            Assert.Equal(WorkbookFormat.Excel97To2003, (WorkbookFormat)this.Find<UltraComboEditor>("cmbWorkbookFormat").SelectedItem.DataValue);
            Assert.Equal(3, this.Find<UltraComboEditor>("cmbFormula").Items.Count);
        }

        [Fact]
        public void CellReferenceModeCombo_OffersTheFormulasOfThatMode()
        {
            UltraComboEditor formulas = this.Find<UltraComboEditor>("cmbFormula");
            formulas.SelectedIndex = 0;
            // Picking mode 0 lists R1C1 formulas and clears the chosen formula, which leaves Apply
            // disabled. Picking mode 1 brings back the A1 texts.
            this.Find<UltraComboEditor>("cmbCellReferenceMode").SelectedIndex = 0;
            Assert.StartsWith("=SUM(R[-1]C[0]", formulas.Items[0].DisplayText);
            Assert.Null(formulas.Value);
            Assert.False(this.Find<UltraButton>("btnApplyFormula").Enabled);

            this.Find<UltraComboEditor>("cmbCellReferenceMode").SelectedIndex = 1;
            Assert.Equal("=SUM(A1,B2,C3,D4)", formulas.Items[0].DisplayText);
        }

        [Fact]
        public void ChoosingAFormula_EnablesApply()
        {
            UltraComboEditor formulas = this.Find<UltraComboEditor>("cmbFormula");
            formulas.SelectedIndex = 1;
            Assert.True(this.Find<UltraButton>("btnApplyFormula").Enabled);
        }

        [Fact]
        public void ApplyFormula_SolvesItAfterTheExportedData()
        {
            // The grid's columns hold text, so the exported cells are text, which SUM leaves out.
            Assert.Equal("0", this.Apply("=SUM(A1,B2,C3,D4)"));
            // COUNTA counts the four non-empty text cells, giving 4. AVERAGE finds no numbers
            // among five text cells, so it divides by zero and gives #DIV/0!.
            Assert.Equal("4", this.Apply("=COUNTA(A1,B2,C3,D4)"));
            Assert.Equal("#DIV/0!", this.Apply("=AVERAGE(A1,A2,A3,A4,A5)"));
        }

        [Fact]
        public void ApplyFormula_InR1C1Mode_ReadsRelativeReferences()
        {
            this.Find<UltraComboEditor>("cmbCellReferenceMode").SelectedIndex = 0;
            // In this mode COUNTA of the two references counts both cells, giving 2.
            Assert.Equal("2", this.Apply("=COUNTA(R1C1, R2C1)"));
        }

        [Fact]
        public void ApplyFormula_WithAnActiveCell_SolvesItThere()
        {
            UltraGrid grid = this.Find<UltraGrid>("ugData");
            // An active cell enables Apply. After solving, the typed formula stays in the combo.
            grid.ActiveCell = grid.Rows[3].Cells["J"];
            Assert.True(this.Find<UltraButton>("btnApplyFormula").Enabled);
            Assert.Equal("3", this.Apply("=COUNTA(A1,B2,C3)"));
            Assert.Equal("=COUNTA(A1,B2,C3)", this.Find<UltraComboEditor>("cmbFormula").Text);
        }

        [Fact]
        public void ApplyFormula_ThatCannotBeParsed_ShowsTheError()
        {
            this.Apply("=SUM(A1,");
            Assert.Equal(global::Excel_Formula_Solving_CS.Properties.Resources.Error, this.Find<UltraLabel>("lblResult").Text);
            // The error provider is private and is read by reflection. A non-empty error on the
            // formula combo shows that the parse failure was flagged there.
            ErrorProvider provider = (ErrorProvider)typeof(Form1).GetField("errorProvider1", BindingFlags.Instance | BindingFlags.NonPublic).GetValue(this.form);
            Assert.NotEqual(string.Empty, provider.GetError(this.Find<UltraComboEditor>("cmbFormula")));
        }
    }

    public class ProgramTests
    {
        [Fact]
        public void Main_ShowsTheSample_AndEndsWhenItCloses()
        {
            Form1 shown = null;
            // The handler is declared as null first so the lambda can unsubscribe itself by name.
            EventHandler closeWhenShown = null;
            closeWhenShown = (s, e) =>
            {
                shown = Application.OpenForms.OfType<Form1>().FirstOrDefault();
                // Waiting until the form is visible skips idle events that fire before it is
                // shown. Unsubscribing before Close makes the handler act only once.
                if (shown != null && shown.Visible)
                {
                    Application.Idle -= closeWhenShown;
                    shown.Close();
                }
            };
            Application.Idle += closeWhenShown;

            // Main is a non-public static method found by type name in the form's assembly. Invoke
            // blocks in Main until the handler closes the form.
            typeof(Form1).Assembly.GetType("Excel_Formula_Solving_CS.Program").GetMethod("Main", BindingFlags.Static | BindingFlags.NonPublic).Invoke(null, null);

            Assert.NotNull(shown);
            Assert.True(shown.IsDisposed);
        }
    }
}
