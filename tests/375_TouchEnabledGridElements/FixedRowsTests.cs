/*
 * Picks the third fixed-row-indicator choice in the form's combo and checks that the grid's
 * override became Button. It then presses near the right end of the fourth row's selector and
 * checks that this row joined the fixed rows. After the press, that row must draw at the top the
 * first row held before.
 */
using System.Drawing;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.UltraWinGrid;
using Xunit;

namespace TouchEnabledGridElements.Tests
{
    public class FixedRowsTests
    {
        // With the fixed row indicator set to Button, a row selector's pin button fixes its row, which then shows first.
        [Fact]
        public void FixedRowIndicatorButton_PinsARowOnTop()
        {
            Form1 form = new Form1();
            try
            {
                form.Show();
                Application.DoEvents();
                UltraGrid grid = (UltraGrid)form.Controls.Find("ultraGrid1", true).Single();
                ((UltraComboEditor)form.Controls.Find("cmbFixedRowIndicator", true).Single()).SelectedIndex = 2;
                Assert.Equal(FixedRowIndicator.Button, grid.DisplayLayout.Override.FixedRowIndicator);
                // Refresh lays out and paints the grid, so the element rectangles read next are
                // current.
                grid.Refresh();
                int firstTop = grid.DisplayLayout.UIElement.GetDescendant(typeof(RowUIElement), grid.Rows[0]).Rect.Top;
                Rectangle selector = grid.DisplayLayout.UIElement.GetDescendant(typeof(RowSelectorUIElement), grid.Rows[3]).Rect;
                // The press lands 8 pixels inside the selector's right edge, where the test
                // expects the pin button, and goes straight to the grid's protected handler.
                typeof(Control).GetMethod("OnMouseDown", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(grid, new object[] { new MouseEventArgs(MouseButtons.Left, 1, selector.Right - 8, selector.Top + selector.Height / 2, 0) });
                Assert.True(grid.Rows.FixedRows.Contains(grid.Rows[3]));
                grid.Refresh();
                Assert.Equal(firstTop, grid.DisplayLayout.UIElement.GetDescendant(typeof(RowUIElement), grid.Rows[3]).Rect.Top);
            }
            finally
            {
                form.Close();
            }
        }
    }
}
