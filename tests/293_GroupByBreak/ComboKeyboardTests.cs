/*
 * Checks that the GroupBy Mode combo, while its list is closed, handles Down, Up and F4 sent to
 * its protected OnKeyDown, and that each step applies the chosen mode to the grid's first sorted
 * column. The constructor sets the working directory to the test assembly's folder before building
 * and showing the form, and Dispose closes the form and restores the directory.
 */
using System;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.UltraWinGrid;
using Xunit;
using SampleForm = GroupByBreak.GroupByBreak;

namespace GroupByBreakTests
{
    /// <summary>The GroupBy Mode combo takes the keyboard while closed (the form reads ..\Data\CountryData.xml, so the tests run beside their assembly).</summary>
    public class ComboKeyboardTests : IDisposable
    {
        private readonly string oldDirectory = Environment.CurrentDirectory;
        private readonly SampleForm form;

        public ComboKeyboardTests()
        {
            // Must come before the form is built, because the form's data path is relative.
            Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory;
            this.form = new SampleForm();
            this.form.Show();
            Application.DoEvents();
        }

        public void Dispose()
        {
            this.form.Close();
            Environment.CurrentDirectory = this.oldDirectory;
        }

        private static void KeyDown(UltraCombo combo, Keys key)
        {
            typeof(Control).GetMethod("OnKeyDown", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(combo, new object[] { new KeyEventArgs(key) });
        }

        [Fact]
        public void TheClosedCombo_StepsTheModesByDownAndUp_AndF4DropsItsListDown()
        {
            UltraCombo combo = (UltraCombo)this.form.Controls.Find("cmbGroupByMode", true).Single();
            UltraGridBand band = ((UltraGrid)this.form.Controls.Find("ultraGrid1", true).Single()).DisplayLayout.Bands[0];
            // Rows are addressed relative to the starting row, so the test works whichever mode
            // the load picked, as long as a row follows it.
            int start = combo.SelectedRow.Index;
            KeyDown(combo, Keys.Down);
            Assert.Same(combo.Rows[start + 1], combo.SelectedRow);
            // After each step, the combo text must name the first sorted column's new GroupByMode.
            Assert.Equal(combo.Text, band.SortedColumns[0].GroupByMode.ToString());
            KeyDown(combo, Keys.Up);
            Assert.Same(combo.Rows[start], combo.SelectedRow);
            Assert.Equal(combo.Text, band.SortedColumns[0].GroupByMode.ToString());
            KeyDown(combo, Keys.F4);
            Assert.True(combo.IsDroppedDown);
        }
    }
}
