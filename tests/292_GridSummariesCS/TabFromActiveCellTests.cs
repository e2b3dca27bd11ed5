using System;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.UltraWinGrid;
using Xunit;

namespace GridSummaries_CS.Tests
{
    // Tab goes on from the active cell whether or not it is being edited (Product ID can't be edited).
    public class TabFromActiveCellTests
    {
        /// <summary>Presses Tab where the keyboard is: in the edited cell's edit control, else in the grid, as Mono's message loop
        /// hands the key on (first to PreProcessMessage, where the form takes Tab unless the grid takes it as an input key, then to WndProc).</summary>
        private static void Tab(UltraGrid grid)
        {
            if (grid.ActiveCell.IsInEditMode)
                typeof(Control).GetMethod("OnKeyDown", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(grid.Controls.Cast<Control>().Last(), new object[] { new KeyEventArgs(Keys.Tab) });
            else
            {
                Message down = Message.Create(grid.Handle, 0x100, (IntPtr)Keys.Tab, IntPtr.Zero);
                if (!grid.PreProcessMessage(ref down))
                    typeof(Control).GetMethod("WndProc", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(grid, new object[] { down });
            }
            Application.DoEvents();
        }

        [Fact]
        public void TabFromUnitPrice_CrossesTwoRows_ThroughTheProductIdsThatArentEdited()
        {
            Form1 form = new Form1();
            try
            {
                form.Show();
                Application.DoEvents();
                UltraGrid grid = (UltraGrid)typeof(Form1).GetField("ultraGrid1", BindingFlags.Instance | BindingFlags.NonPublic).GetValue(form);
                grid.Focus();
                grid.ActiveCell = grid.Rows[0].Cells["Unit Price"];
                Assert.True(grid.PerformAction(UltraGridAction.EnterEditMode));
                string[] expected = { "0 Number Sold", "0 Total", "1 Product ID", "1 Unit Price", "1 Number Sold", "1 Total", "2 Product ID", "2 Unit Price" };
                foreach (string step in expected)
                {
                    Tab(grid);
                    Assert.Equal(step, grid.ActiveCell.Row.Index + " " + grid.ActiveCell.Column.Key);
                }
                Assert.True(grid.ActiveCell.IsInEditMode);
            }
            finally
            {
                form.Close();
            }
        }
    }
}
