/*
 * Sorts the appointments grid of a DataBindingTests sample with a header click, then checks in
 * both directions that the grid's active row, its CurrencyManager position and the calendar's
 * selected appointment stay in step. Press is internal and shared: the drop-down, owner-list and
 * Shift-sort tests use it for their header clicks.
 */
using System;
using System.Drawing;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.UltraWinGrid;
using Xunit;

namespace DataBinding.Tests
{
    // With the appointments sorted by a header click, a clicked row stays the grid's current row and selects its appointment, and a selected appointment makes its own row current.
    public class SortedPositionTests
    {
        /// <summary>
        /// Calls the protected OnMouseDown and then OnMouseUp through reflection, with a left
        /// button 5 pixels in from the rectangle's top-left corner. The control runs its own click
        /// handling with no real pointer, and the down must come before the up.
        /// </summary>
        internal static void Press(Control control, Rectangle rect)
        {
            typeof(Control).GetMethod("OnMouseDown", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(control, new object[] { new MouseEventArgs(MouseButtons.Left, 1, rect.X + 5, rect.Y + 5, 0) });
            typeof(Control).GetMethod("OnMouseUp", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(control, new object[] { new MouseEventArgs(MouseButtons.Left, 1, rect.X + 5, rect.Y + 5, 0) });
        }

        [Fact]
        public void ClickingARowOfTheSortedGrid_KeepsItCurrent_AndASelectedAppointmentMakesItsRowCurrent()
        {
            using (DataBindingTests sample = new DataBindingTests())
            {
                UltraGrid grid = sample.Appointments;
                Press(grid, grid.DisplayLayout.Bands[0].Columns["StartDateTime"].Header.GetUIElement().Rect);
                // Takes the first of the top eight rows that the sort has moved (display index
                // differs from list index) and that has no Recurrence. First throws if none
                // qualifies.
                UltraGridRow row = grid.Rows.Cast<UltraGridRow>().Take(8).First(r => r.Index != r.ListIndex && r.Cells["Recurrence"].Value == DBNull.Value);
                Press(grid, row.Cells["Subject"].GetUIElement(null, null).Rect);

                Assert.Same(row, grid.ActiveRow);
                // The binding position must equal the row's list index, not its place on screen.
                Assert.Equal(row.ListIndex, ((CurrencyManager)grid.BindingContext[grid.DataSource, grid.DataMember]).Position);
                Assert.Equal(row.ListIndex, sample.Calendar.SelectedAppointments[0].BindingListIndex);

                sample.Calendar.SelectedAppointments.Clear();
                sample.Calendar.SelectedAppointments.Add(sample.Calendar.Appointments[77]);
                // The reverse direction: selecting appointment 77 makes the grid row with list
                // index 77 active.
                Assert.Equal(77, grid.ActiveRow.ListIndex);
            }
        }
    }
}
