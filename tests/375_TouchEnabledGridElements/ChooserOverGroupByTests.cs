/*
 * Drives the grid by invoking its protected mouse handlers through reflection, so no real cursor
 * is needed. The test ticks the column chooser box, presses the row selector header to open the
 * chooser pop-up, and moves the pop-up so its chooser list covers a point near the grid's top. It
 * then drags the Computer header onto that point and checks that the column ends hidden and not
 * grouped.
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
    // A column header dropped on the column chooser pop-up where the pop-up lies over the group-by box hides its column
    // and doesn't group by it.
    public class ChooserOverGroupByTests
    {
        /// <summary>
        /// The mouse methods are protected, so they are looked up on Control; invoking the virtual
        /// method runs the grid's override. Each call sends one left-button click at the given
        /// client point.
        /// </summary>
        private static void Mouse(UltraGrid grid, string method, Point point)
        {
            typeof(Control).GetMethod(method, BindingFlags.Instance | BindingFlags.NonPublic).Invoke(grid, new object[] { new MouseEventArgs(MouseButtons.Left, 1, point.X, point.Y, 0) });
        }

        [Fact]
        public void HeaderDroppedOnThePopupOverTheGroupByBox_HidesItsColumn()
        {
            Form1 form = new Form1();
            try
            {
                form.Show();
                Application.DoEvents();
                UltraGrid grid = (UltraGrid)form.Controls.Find("ultraGrid1", true).Single();
                UltraCheckEditor chooser = (UltraCheckEditor)form.Controls.Find("chkEnableColumnChooser", true).Single();
                chooser.Checked = !chooser.Checked;
                Application.DoEvents();
                Rectangle button = grid.DisplayLayout.UIElement.GetDescendant(typeof(RowSelectorHeaderUIElement)).Rect;
                // Pressing the centre of the row selector header hits the chooser button, which
                // the header shows once the box is ticked.
                Mouse(grid, "OnMouseDown", new Point(button.X + button.Width / 2, button.Y + button.Height / 2));
                ColumnChooserDialog popup = Application.OpenForms.OfType<ColumnChooserDialog>().Single();
                // The pop-up lies over the group-by box at the grid's top (the grid shows no caption).
                Point drop = new Point(grid.Width / 2, 5);
                // The offset is the pop-up's top-to-chooser distance plus 5, so the chooser
                // control's top lands 5 pixels above the drop point and the pop-up's left edge 20
                // pixels left of it. The drop then falls inside the list.
                popup.Location = grid.PointToScreen(drop) - new Size(20, popup.ColumnChooserControl.RectangleToScreen(Rectangle.Empty).Y - popup.Top + 5);
                Application.DoEvents();
                UltraGridColumn computer = grid.DisplayLayout.Bands[0].Columns["Computer"];
                Rectangle header = computer.Header.GetUIElement().Rect;
                Mouse(grid, "OnMouseDown", new Point(header.X + header.Width / 2, header.Y + header.Height / 2));
                Mouse(grid, "OnMouseMove", drop);
                Mouse(grid, "OnMouseUp", drop);
                Assert.True(computer.Hidden);
                Assert.False(computer.IsGroupByColumn);
                popup.Dispose();
            }
            finally
            {
                form.Close();
            }
        }
    }
}
