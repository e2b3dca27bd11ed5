/*
 * Drives the grid's cell editors through typed keys and set values, then checks what ends up in
 * the bound cells. Each test gets a new form that is shown and pumped once so the grid exists
 * before it is looked up, and Dispose closes the form. Edit activates a cell, enters edit mode and
 * returns the one hosted editor control of the requested type. Press then feeds that control
 * characters one at a time.
 */
using System;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.UltraWinEditors.UltraWinCalc;
using Infragistics.Win.UltraWinGrid;
using Xunit;

namespace EmbeddableEditors.Tests
{
    public class CellEditorTests : IDisposable
    {
        private readonly EmbeddableEditors form = new EmbeddableEditors();
        private UltraGrid grid;

        public CellEditorTests()
        {
            this.form.Show();
            Application.DoEvents();
            this.grid = (UltraGrid)this.form.Controls.Find("ultraGrid1", true).Single();
        }

        public void Dispose()
        {
            this.form.Close();
        }

        /// <summary>
        /// The protected OnKeyPress is invoked by reflection so each character runs through the
        /// control's own key handling; no real keyboard message is sent.
        /// </summary>
        private static void Press(Control control, string keys)
        {
            foreach (char c in keys)
                control.GetType().GetMethod("OnKeyPress", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(control, new object[] { new KeyPressEventArgs(c) });
        }

        private T Edit<T>(string column, int row) where T : Control
        {
            this.grid.ActiveCell = this.grid.Rows[row].Cells[column];
            Assert.True(this.grid.PerformAction(UltraGridAction.EnterEditMode));
            // Single fails the test if edit mode hosts no control of type T, or more than one.
            return this.grid.Controls.OfType<T>().Single();
        }

        [Fact]
        public void AllowTyping_DateTypedIntoTheCellsDateEditor_IsTheCellsDate()
        {
            Press(this.Edit<UltraDateTimeEditor>("DatePicker", 1), "06/01/1997");
            this.grid.PerformAction(UltraGridAction.ExitEditMode);
            Assert.Equal(new DateTime(1997, 6, 1), ((DateTime)this.grid.Rows[1].Cells["DatePicker"].Value).Date);
        }

        [Fact]
        public void NumericCell_RefusesALetterTyped_AndCalculatorCellEditsInACalculatorDropDown()
        {
            this.grid.ActiveCell = this.grid.Rows[1].Cells["Numeric"];
            // The key goes to the grid itself while the cell is only active, and the cell's text
            // must stay "2".
            Press(this.grid, "x");
            Assert.Equal("2", this.grid.ActiveCell.Text);
            this.grid.PerformAction(UltraGridAction.ExitEditMode);

            this.Edit<UltraCalculatorDropDown>("CalculatorDropDown", 0).Value = "42";
            this.grid.PerformAction(UltraGridAction.ExitEditMode);
            Assert.Equal(42m, this.grid.Rows[0].Cells["CalculatorDropDown"].Value);
        }
    }
}
