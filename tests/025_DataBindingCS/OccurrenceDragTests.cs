/*
 * Drives Form1's day view with simulated mouse input through protected Control handlers invoked by
 * reflection. The drag test moves a recurring series to 10:00 and finds its occurrence two days
 * later through the calendar's non-public GetShownAppointments. It brings that occurrence's day,
 * owner column and time into view, presses, moves and releases the left button on it, and checks
 * that the same occurrence object now starts two hours later. The second test shrinks the form and
 * checks where the visible vertical scroll bar ends.
 */
using System;
using System.Drawing;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using DataBinding_CS;
using Infragistics.Win.UltraWinSchedule;
using Xunit;

namespace DataBindingCS.Tests
{
    public class OccurrenceDragTests : IDisposable
    {
        private readonly Form1 form = new Form1();

        public OccurrenceDragTests()
        {
            this.form.Show();
            Application.DoEvents();
        }

        public void Dispose()
        {
            this.form.Close();
        }

        private UltraDayView DayView
        {
            get { return (UltraDayView)typeof(Form1).GetField("ultraDayView1", BindingFlags.Instance | BindingFlags.NonPublic).GetValue(this.form); }
        }

        /// <summary>
        /// Calls the named protected mouse handler on the day view with a click count of one and no
        /// wheel delta, at a point in the view's client coordinates.
        /// </summary>
        private void Mouse(string handler, MouseButtons button, Point point)
        {
            typeof(Control).GetMethod(handler, BindingFlags.Instance | BindingFlags.NonPublic).Invoke(this.DayView, new object[] { new MouseEventArgs(button, 1, point.X, point.Y, 0) });
        }

        [Fact]
        public void AnOccurrenceDraggedTwoHours_StaysThereAsAChangedOccurrence()
        {
            UltraCalendarInfo calendar = this.DayView.CalendarInfo;
            Appointment series = calendar.Appointments[0];
            // The data's times follow the clock: the series is set to 10:00-11:00, so that its occurrence can be dragged two hours down.
            TimeSpan length = series.EndDateTime - series.StartDateTime;
            series.StartDateTime = series.StartDateTime.Date.AddHours(10);
            series.EndDateTime = series.StartDateTime + length;
            // Queried again on each call, over the span from two days after the series start to
            // three days after; Single throws unless exactly one shown appointment in that span
            // belongs to this series.
            Func<Appointment> occurrence = () => ((System.Collections.Generic.List<Appointment>)typeof(UltraCalendarInfo).GetMethod("GetShownAppointments", BindingFlags.Instance | BindingFlags.NonPublic)
                .Invoke(calendar, new object[] { series.StartDateTime.Date.AddDays(2), series.StartDateTime.Date.AddDays(3) })).Single(a => a.RecurringAppointmentRoot == series);
            Appointment dragged = occurrence();
            DateTime start = dragged.StartDateTime;
            calendar.SelectedDateRanges.Clear();
            calendar.SelectedDateRanges.Add(start.Date);
            // Six of the owners' columns show at once: the occurrence's owner's is scrolled into view.
            this.DayView.EnsureColumnInView(start.Date, dragged.Owner, false);
            int hours = 2;
            this.DayView.EnsureTimeSlotVisible(start, true);
            Rectangle box = (Rectangle)typeof(ControlWithActivityBase).GetMethod("AppointmentBounds", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(this.DayView, new object[] { dragged });
            // The press lands 2 pixels below the top of the box, at its horizontal middle; with
            // hours at 2, the release point is 2 * 2 * 18 = 72 pixels lower.
            Point from = new Point(box.Left + box.Width / 2, box.Top + 2), to = new Point(from.X, from.Y + hours * 2 * 18);
            this.Mouse("OnMouseDown", MouseButtons.Left, from);
            this.Mouse("OnMouseMove", MouseButtons.Left, to);
            this.DayView.Refresh();
            this.Mouse("OnMouseUp", MouseButtons.Left, to);

            // Same checks that the drag changed the occurrence in place rather than leaving
            // another appointment as that day's occurrence.
            Assert.Same(dragged, occurrence());
            Assert.Equal(start.AddHours(hours), occurrence().StartDateTime);
        }

        [Fact]
        public void AShorterView_SetsItsSlotScrollBarAtOnce()
        {
            this.form.Height -= 150;
            ScrollBar bar = this.DayView.Controls.OfType<VScrollBar>().Single(b => b.Visible);
            // The slots' bar ends on the column scroll bar (PreferredInViewColumnCount 6 of the owners' columns show at once).
            Assert.Equal(this.DayView.ClientSize.Height - this.DayView.Controls.OfType<HScrollBar>().Where(b => b.Visible).Sum(b => b.Height), bar.Bottom);
        }
    }
}
