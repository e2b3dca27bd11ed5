using System;
using System.Drawing;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.UltraWinGrid;
using Xunit;

namespace DataBinding.Tests
{
    // The OwnerKey cell's list (the column sits near the form's right edge) opens inside the form with its last column and
    // scroll bar in sight, and the wheel turned while it is open scrolls its rows and leaves it open.
    public class OwnerListTests
    {
        [Fact]
        public void TheOwnersList_LiesInsideTheForm_AndTheWheelScrollsIt()
        {
            using (DataBindingTests sample = new DataBindingTests())
            {
                UltraGrid grid = sample.Appointments;
                grid.ActiveCell = grid.Rows[1].Cells["OwnerKey"];
                Assert.True(grid.PerformAction(UltraGridAction.EnterEditMode));
                ComboBox cell = grid.Controls.OfType<ComboBox>().Single();
                cell.GetType().GetMethod("ShowList", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(cell, null);
                UltraGrid list = (UltraGrid)cell.GetType().GetField("list", BindingFlags.Instance | BindingFlags.NonPublic).GetValue(cell);
                list.Refresh();

                Form form = grid.FindForm();
                Assert.True(form.ClientRectangle.Contains(list.Bounds), list.Bounds + " outside " + form.ClientRectangle);
                Rectangle lastHeader = list.DisplayLayout.Bands[0].Columns.Cast<UltraGridColumn>().Where(c => !c.Hidden).OrderBy(c => c.Header.VisiblePosition).Last().Header.GetUIElement().Rect;
                VScrollBar bar = list.Controls.OfType<VScrollBar>().Single(b => b.Visible);
                Assert.True(lastHeader.Right <= bar.Left, lastHeader + " under the scroll bar at " + bar.Left);

                // A wheel turn down (at the cell, which keeps the focus while the list is open) shows later owners.
                UltraGridCell first = list.Rows[0].Cells["Key"];
                list.ActiveRow = list.Rows[0];
                int top = first.GetUIElement(null, null).Rect.Top;
                Message wheel = Message.Create(cell.Handle, 0x20A, new IntPtr(-120 << 16), IntPtr.Zero);
                typeof(Control).GetMethod("WndProc", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(cell, new object[] { wheel });
                list.Refresh();

                Assert.True(list.Visible && list.Parent == form);
                Assert.True(grid.ActiveCell.IsInEditMode);
                Infragistics.Win.UIElement moved = first.GetUIElement(null, null);
                Assert.True(moved == null || moved.Rect.Top < top, "the list did not scroll");
            }
        }
    }
}
