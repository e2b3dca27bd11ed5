using System;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using DataBinding_CS;
using Infragistics.Win.UltraWinGrid;
using Xunit;

namespace DataBindingCS.Tests
{
    // The cell that Tab (and Shift+Tab) makes active in the appointments grid is scrolled into view sideways.
    public class TabScrollsTests : IDisposable
    {
        private readonly Form1 form = new Form1();
        private readonly UltraGrid grid;

        public TabScrollsTests()
        {
            this.form.Show();
            Application.DoEvents();
            this.grid = (UltraGrid)typeof(Form1).GetField("AppointmentGrid", BindingFlags.Instance | BindingFlags.NonPublic).GetValue(this.form);
        }

        public void Dispose()
        {
            this.form.Close();
        }

        /// <summary>Presses Tab (Shift+Tab when back) in the active cell's edit control, or in the grid for a cell that isn't edited.</summary>
        private void Tab(bool back)
        {
            Control target = this.grid.ActiveCell.IsInEditMode ? this.grid.Controls.Cast<Control>().Last() : this.grid;
            typeof(Control).GetMethod("OnKeyDown", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(target, new object[] { new KeyEventArgs(Keys.Tab | (back ? Keys.Shift : Keys.None)) });
            Application.DoEvents();
        }

        /// <summary>The edit control of the active cell lies within the grid's rows area.</summary>
        private void AssertEditorShows(string key)
        {
            Assert.Equal(key, this.grid.ActiveCell.Column.Key);
            Control editor = this.grid.Controls.Cast<Control>().Last();
            Assert.True(editor.Left >= 0 && editor.Right <= this.grid.ClientSize.Width - SystemInformation.VerticalScrollBarWidth, editor.Bounds + " in " + this.grid.ClientSize);
        }

        [Fact]
        public void TabAcrossTheAddRowToOwnerKey_ShowsItsCell_AndShiftTabBackShowsSubject()
        {
            this.grid.Focus();
            this.grid.ActiveCell = this.grid.Rows.TemplateAddRow.Cells["Subject"];
            Assert.True(this.grid.PerformAction(UltraGridAction.EnterEditMode));
            this.grid.Controls.Cast<Control>().Last().Text = "Meeting";
            for (int i = 0; i < 10 && this.grid.ActiveCell.Column.Key != "OwnerKey"; i++)
                this.Tab(false);
            this.AssertEditorShows("OwnerKey");

            for (int i = 0; i < 10 && this.grid.ActiveCell.Column.Key != "Subject"; i++)
                this.Tab(true);
            this.AssertEditorShows("Subject");
        }
    }
}
