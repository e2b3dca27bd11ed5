/*
 * Opens the grid tab of the touch form, ticks Column Swapping and clicks the Price header's swap
 * button with synthesized mouse events. It then picks PurchaseDate from the drop-down and checks
 * that the two headers traded places, while Computer stays to the left of both.
 */
using System.Drawing;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.UltraWinGrid;
using Xunit;

namespace TouchEnabledEditorsAndGridElements.CS.Tests
{
    public class ColumnSwappingTests
    {
        // With Column Swapping ticked, a header's swap button (left of its summary button) lists the other columns; a pick swaps the two.
        [Fact]
        public void ColumnSwapping_HeaderSwapButtonSwapsTwoColumns()
        {
            TouchForm form = new TouchForm();
            try
            {
                form.Show();
                Application.DoEvents();
                Infragistics.Win.UltraWinTabControl.UltraTabControl tabs = (Infragistics.Win.UltraWinTabControl.UltraTabControl)form.Controls.Find("ultraTabControl1", true).Single();
                // Selecting the second tab shows the grid so that its headers get laid out.
                tabs.SelectedTab = tabs.Tabs[1];
                UltraGrid grid = (UltraGrid)form.Controls.Find("ultraGrid1", true).Single();
                ((UltraCheckEditor)form.Controls.Find("ultraCheckEditor_EnableColumnSwapping", true).Single()).Checked = true;
                // Refresh paints at once, so the header UI elements hold their positions with the
                // new buttons before they are measured.
                grid.Refresh();
                UltraGridBand band = grid.DisplayLayout.Bands[0];
                Assert.True(band.Columns["Price"].Header.GetUIElement().Rect.X < band.Columns["PurchaseDate"].Header.GetUIElement().Rect.X);
                // The swap button sits left of the summary button, each about a header's height wide.
                Rectangle header = band.Columns["Price"].Header.GetUIElement().Rect;
                // The point lies one and a half header heights left of the header's right edge, at
                // mid-height. For example, a header 20 pixels high ending at x = 300 gives x = 300
                // - 30 = 270.
                MouseEventArgs press = new MouseEventArgs(MouseButtons.Left, 1, header.Right - header.Height * 3 / 2, header.Y + header.Height / 2, 0);
                typeof(Control).GetMethod("OnMouseDown", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(grid, new object[] { press });
                typeof(Control).GetMethod("OnMouseUp", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(grid, new object[] { press });
                // colSwapDropDown is a non-public field of the grid read through reflection; after
                // the click it lists the band's other columns.
                ContextMenuStrip menu = (ContextMenuStrip)typeof(UltraGrid).GetField("colSwapDropDown", BindingFlags.Instance | BindingFlags.NonPublic).GetValue(grid);
                Assert.Equal(new[] { "Computer", "PurchaseDate" }, menu.Items.Cast<ToolStripItem>().Select(i => i.Text));
                // Items[1] is PurchaseDate, so this swaps Price with it; the menu is then closed
                // and the grid repainted before positions are compared.
                menu.Items[1].PerformClick();
                menu.Close();
                grid.Refresh();
                Assert.True(band.Columns["PurchaseDate"].Header.GetUIElement().Rect.X < band.Columns["Price"].Header.GetUIElement().Rect.X);
                Assert.True(band.Columns["Computer"].Header.GetUIElement().Rect.X < band.Columns["PurchaseDate"].Header.GetUIElement().Rect.X);
            }
            finally
            {
                form.Close();
            }
        }
    }
}
