using System.Drawing;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.UltraWinGrid;
using Xunit;

namespace TouchEnabledEditorsAndGridElements.CS.Tests
{
    public class FixedRowsTests
    {
        // With the fixed row indicator set to Button, a row selector's pin button fixes its row, which then shows first.
        [Fact]
        public void FixedRowIndicatorButton_PinsARowOnTop()
        {
            // Sets the fixed row indicator to Button through its combo, then clicks the pin on the
            // fourth row's selector with a synthesized mouse press. It checks that the row becomes
            // fixed and is then drawn where the first row was.
            TouchForm form = new TouchForm();
            try
            {
                form.Show();
                Application.DoEvents();
                // The grid is on the second tab.
                Infragistics.Win.UltraWinTabControl.UltraTabControl tabs = (Infragistics.Win.UltraWinTabControl.UltraTabControl)form.Controls.Find("ultraTabControl1", true).Single();
                tabs.SelectedTab = tabs.Tabs[1];
                UltraGrid grid = (UltraGrid)form.Controls.Find("ultraGrid1", true).Single();
                ((UltraComboEditor)form.Controls.Find("ultraComboEditor_FixedRowIndicator", true).Single()).SelectedIndex = 2;
                Assert.Equal(FixedRowIndicator.Button, grid.DisplayLayout.Override.FixedRowIndicator);
                grid.Refresh();
                // The first row's top is recorded before pinning, since the pinned row is expected
                // to take that place.
                int firstTop = grid.DisplayLayout.UIElement.GetDescendant(typeof(RowUIElement), grid.Rows[0]).Rect.Top;
                Rectangle selector = grid.DisplayLayout.UIElement.GetDescendant(typeof(RowSelectorUIElement), grid.Rows[3]).Rect;
                // The press lands 8 pixels left of the selector's right edge and halfway down it,
                // where the pin button is; a selector spanning y 40 to 60 gives y = 40 + 20 / 2 =
                // 50.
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
