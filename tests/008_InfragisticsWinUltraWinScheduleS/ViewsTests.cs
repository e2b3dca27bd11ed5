/*
 * Checks what the sample main form's schedule views show, mostly by hit testing fixed pixel
 * positions. The constructor shows a new frmMain and pumps messages once with DoEvents, so layout
 * is done before any point lookup; Dispose closes the form. The offsets assume the form's layout:
 * two owners side by side and header rows of fixed height. Changing sizes, fonts or the owner
 * count shifts them.
 */
using System;
using System.Drawing;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.UltraWinSchedule;
using Infragistics.Win.UltraWinSchedule.Samples;
using Xunit;

namespace InfragisticsWinUltraWinScheduleS008.Tests
{
    /// <summary>The month view shows the sample's three weeks, the week and month views show each owner's
    /// appointments apart, the timeline follows the day picked and a slot click selects in the clicked owner's column.</summary>
    public class ViewsTests : IDisposable
    {
        private readonly frmMain form = new frmMain();

        public ViewsTests()
        {
            this.form.Show();
            Application.DoEvents();
        }

        public void Dispose()
        {
            this.form.Close();
        }

        private T Find<T>(string name) where T : Control
        {
            return (T)this.form.Controls.Find(name, true).Single();
        }

        [Fact]
        public void MonthView_ShowsItsThreeVisibleWeeks()
        {
            UltraMonthViewSingle month = this.Find<UltraMonthViewSingle>("monthViewSingle");
            // Each owner's area is half the view wide; its days fill the height under the two header rows.
            Infragistics.Win.UltraWinSchedule.Day top = month.GetDayFromPoint(5, 45);
            // A point 3 pixels above the bottom lies in the last week row, in the same column as
            // the top point.
            Infragistics.Win.UltraWinSchedule.Day bottom = month.GetDayFromPoint(5, month.ClientSize.Height - 3);

            Assert.Equal(3, month.VisibleWeeks);
            // With three visible weeks, the last row's day is 14 days after the first row's.
            Assert.Equal(top.Date.AddDays(14), bottom.Date);
        }

        [Fact]
        public void WeekView_ShowsEachOwnersAppointmentsInItsOwnArea()
        {
            UltraWeekView week = this.Find<UltraWeekView>("weekView");
            // Each owner gets half the width and each day a seventh of that, and 5 pixels in stays
            // inside today's column. For example, width 700 gives an area of 350 and days 50 wide,
            // so today as the third day gives column 105.
            int area = week.ClientSize.Width / 2, column = (DateTime.Today - week.FirstVisibleDay.Date).Days * (area / 7) + 5;
            // The first line under the owner's header, the day-of-week header and the day's date line.
            Point left = new Point(column, 20 + 20 + 16 + 5), right = new Point(area + column, left.Y);

            // The right point has the same y, moved one area width across into the second owner's
            // area.
            Assert.Equal("OneCalendar", week.OwnerFromPoint(left).Key);
            Assert.Equal("OneCalendar", week.GetAppointmentFromPoint(left.X, left.Y).OwnerKey);
            Assert.Equal("AnotherCalendar", week.OwnerFromPoint(right).Key);
            Assert.Equal("AnotherCalendar", week.GetAppointmentFromPoint(right.X, right.Y).OwnerKey);
        }

        [Fact]
        public void PickingADayInTheCalendar_BringsItIntoTheTimeline()
        {
            UltraTimelineView timeline = this.Find<UltraTimelineView>("timeLineView");
            DateTime picked = DateTime.Today.AddDays(8);
            // The timeline shares the calendar info, and ActivateDay on it is what the timeline
            // follows.
            timeline.CalendarInfo.ActivateDay(picked);

            // The timeline's centre at y 50 must map to a time on the picked day; .Value throws if
            // the point maps to no time.
            Assert.Equal(picked, timeline.DateTimeFromPoint(new Point(timeline.ClientSize.Width / 2, 50)).Value.Date);
        }

        [Fact]
        public void ClickingASlot_SelectsItInTheClickedOwnersColumnOnly()
        {
            UltraDayView dayView = this.Find<UltraDayView>("dayView");
            // Three quarters of the width lies in the second owner's column, and a third lies in
            // the first owner's.
            int right = dayView.ClientSize.Width * 3 / 4, left = dayView.ClientSize.Width / 3;
            // Finds the first row whose time is 8:00 in the right-hand column, then adds 5 pixels
            // to be inside that slot. First throws if no row maps to 8:00.
            int y = Enumerable.Range(0, dayView.Height).First(py => dayView.DateTimeFromPoint(new Point(right, py)) == DateTime.Today.AddHours(8)) + 5;
            typeof(Control).GetMethod("OnMouseDown", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(dayView, new object[] { new MouseEventArgs(MouseButtons.Left, 1, right, y, 0) });
            typeof(Control).GetMethod("OnMouseUp", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(dayView, new object[] { new MouseEventArgs(MouseButtons.Left, 1, right, y, 0) });

            Assert.Equal("AnotherCalendar", dayView.ActiveOwner.Key);
            using (Bitmap shot = new Bitmap(dayView.Width, dayView.Height))
            {
                dayView.DrawToBitmap(shot, new Rectangle(Point.Empty, shot.Size));
                // The clicked slot is painted in the system highlight colour, and the same row in
                // the other owner's column is not.
                Assert.Equal(SystemColors.Highlight.ToArgb(), shot.GetPixel(right, y).ToArgb());
                Assert.NotEqual(SystemColors.Highlight.ToArgb(), shot.GetPixel(left, y).ToArgb());
            }
        }
    }
}
