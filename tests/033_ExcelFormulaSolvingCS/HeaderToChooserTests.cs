/*
 * Drags a column header onto the column chooser pop-up by calling the grid's mouse handlers
 * directly, then checks that the column is hidden and not sorted. The form is closed in finally
 * even if a step throws.
 */
using System.Drawing;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.UltraWinGrid;
using Xunit;

namespace Excel_Formula_Solving_CS.Tests
{
    // In a grid without a group-by box, a column header dragged onto the column chooser pop-up hides its column and sorts nothing.
    public class HeaderToChooserTests
    {
        private static void Mouse(UltraGrid grid, string method, Point point)
        {
            // Control's protected mouse handlers are invoked by reflection with a single
            // left-button event at the point, given in grid client coordinates.
            typeof(Control).GetMethod(method, BindingFlags.Instance | BindingFlags.NonPublic).Invoke(grid, new object[] { new MouseEventArgs(MouseButtons.Left, 1, point.X, point.Y, 0) });
        }

        [Fact]
        public void HeaderDraggedOntoTheChooserPopup_HidesItsColumn()
        {
            Form1 form = new Form1();
            try
            {
                form.Show();
                Application.DoEvents();
                UltraGrid grid = (UltraGrid)form.Controls.Find("ugData", true).Single();
                // The chooser button over the row selectors opens the pop-up.
                Rectangle button = grid.DisplayLayout.UIElement.GetDescendant(typeof(RowSelectorHeaderUIElement)).Rect;
                Mouse(grid, "OnMouseDown", new Point(button.X + button.Width / 2, button.Y + button.Height / 2));
                // Single finds the dialog that the press opened and fails if none is open.
                // DoEvents then lets the dialog lay out before its rectangle is read.
                ColumnChooserDialog popup = Application.OpenForms.OfType<ColumnChooserDialog>().Single();
                Application.DoEvents();
                UltraGridColumn h = grid.DisplayLayout.Bands[0].Columns["H"];
                Rectangle header = h.Header.GetUIElement().Rect;
                // The drop point is 20 pixels right and down from the chooser list's top-left
                // corner. It is converted from screen to grid client coordinates because the
                // events go to the grid.
                Point drop = grid.PointToClient(popup.ColumnChooserControl.RectangleToScreen(popup.ColumnChooserControl.ClientRectangle).Location + new Size(20, 20));
                // Press at the header's centre, then move and release at the drop point, makes up
                // the drag.
                Mouse(grid, "OnMouseDown", new Point(header.X + header.Width / 2, header.Y + header.Height / 2));
                Mouse(grid, "OnMouseMove", drop);
                Mouse(grid, "OnMouseUp", drop);
                Assert.True(h.Hidden);
                Assert.DoesNotContain(h, grid.DisplayLayout.Bands[0].SortedColumns.Cast<UltraGridColumn>());
                popup.Dispose();
            }
            finally
            {
                form.Close();
            }
        }
    }
}
