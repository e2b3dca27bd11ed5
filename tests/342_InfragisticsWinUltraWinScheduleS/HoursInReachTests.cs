/*
 * Shows the schedule sample's main form, switches its private day view to hour-long slots through
 * the view's own context menu item, and hit-tests the drawn slots. Midnight must sit at the top
 * and 23:00 at the bottom, and the form is closed in a finally.
 */
using System;
using System.Drawing;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.UltraWinSchedule;
using Infragistics.Win.UltraWinSchedule.Samples;
using Xunit;

namespace InfragisticsWinUltraWinScheduleS342.Tests
{
    // With the time slots set to SixtyMinutes from the day view's context menu, the early hours show.
    public class HoursInReachTests
    {
        const BindingFlags Instance = BindingFlags.NonPublic | BindingFlags.Instance;

        [Fact]
        public void SixtyMinuteSlots_ShowFromMidnight_WhereTheyAllFit()
        {
            frmMain main = new frmMain();
            try
            {
                main.Show();
                UltraDayView dayView = (UltraDayView)typeof(frmMain).GetField("dayView", Instance).GetValue(main);
                // Single requires exactly one item tagged SixtyMinutes. PerformClick runs its
                // handler as a user click would.
                dayView.ContextMenu.MenuItems.Cast<MenuItem>().Single(item => (TimeSlotInterval)item.Tag == TimeSlotInterval.SixtyMinutes).PerformClick();
                Application.DoEvents();
                // 26 × 18 = 468 pixels, which is two slot heights more than the 432 that 24 slots
                // of 18 pixels take.
                Assert.True(dayView.ClientSize.Height > 26 * 18, "the view is tall enough for the 24 slots");

                // The first slot under the headings is midnight's, the last drawn one 23:00's.
                Point top = Enumerable.Range(0, 100).Select(y => new Point(80, y)).First(p => dayView.DateTimeFromPoint(p) != null);
                Assert.Equal(TimeSpan.Zero, dayView.DateTimeFromPoint(top).Value.TimeOfDay);
                // 23 slots of 18 pixels below the first, plus 5 pixels to land inside the slot. If
                // top.Y is 40, the point is at 40 + 414 + 5 = 459.
                Assert.Equal(TimeSpan.FromHours(23), dayView.DateTimeFromPoint(new Point(80, top.Y + 23 * 18 + 5)).Value.TimeOfDay);
            }
            finally
            {
                main.Close();
            }
        }
    }
}
