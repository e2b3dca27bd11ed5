/*
 * Checks that pressing Escape during a drag in the day view puts the appointment back at its
 * times. The test fixes the last appointment to 10:00–11:00 on its own date and selects that date.
 * It then scrolls the owner's column and the start time into view, and gets the appointment's
 * rectangle from the non-public AppointmentBounds method. It presses near the rectangle's top,
 * drags down, presses Escape, moves and releases. Mouse and key input are raised by invoking
 * Control's protected handlers on the day view through reflection.
 */
using System;
using System.Drawing;
using System.Reflection;
using System.Windows.Forms;
using DataBinding_CS;
using Infragistics.Win.UltraWinSchedule;
using Xunit;

namespace DataBindingCS.Tests
{
    public class EscapeDragTests : IDisposable
    {
        private readonly Form1 form = new Form1();

        public EscapeDragTests()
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
            // Read from Form1's private field on each use.
            get { return (UltraDayView)typeof(Form1).GetField("ultraDayView1", BindingFlags.Instance | BindingFlags.NonPublic).GetValue(this.form); }
        }

        private void Raise(string handler, EventArgs e)
        {
            typeof(Control).GetMethod(handler, BindingFlags.Instance | BindingFlags.NonPublic).Invoke(this.DayView, new object[] { e });
        }

        [Fact]
        public void EscapeDuringADrag_PutsTheAppointmentBack()
        {
            UltraCalendarInfo calendar = this.DayView.CalendarInfo;
            // The last row is no series; its times follow the clock, so it is set to 10:00-11:00 and dragged two hours down.
            Appointment dragged = calendar.Appointments[199];
            dragged.StartDateTime = dragged.StartDateTime.Date.AddHours(10);
            dragged.EndDateTime = dragged.StartDateTime.AddHours(1);
            // Captured after the times are reset, as the values the cancelled drag must restore.
            DateTime start = dragged.StartDateTime, end = dragged.EndDateTime;
            calendar.SelectedDateRanges.Clear();
            // Only the appointment's date is selected, so the view shows that day.
            calendar.SelectedDateRanges.Add(start.Date);
            // Six of the owners' columns show at once: the appointment's owner's is scrolled into view.
            this.DayView.EnsureColumnInView(start.Date, dragged.Owner, false);
            int hours = 2;
            this.DayView.EnsureTimeSlotVisible(start, true);
            Rectangle box = (Rectangle)typeof(ControlWithActivityBase).GetMethod("AppointmentBounds", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(this.DayView, new object[] { dragged });
            // The press lands 2 pixels below the rectangle's top. With hours = 2 the target lies 2
            // × 2 × 18 = 72 pixels lower.
            Point from = new Point(box.Left + box.Width / 2, box.Top + 2), to = new Point(from.X, from.Y + hours * 2 * 18);
            this.Raise("OnMouseDown", new MouseEventArgs(MouseButtons.Left, 1, from.X, from.Y, 0));
            this.Raise("OnMouseMove", new MouseEventArgs(MouseButtons.Left, 1, to.X, to.Y, 0));
            // Checks that the drag really moved the appointment, so the final equality proves a
            // restore rather than a drag that never began.
            Assert.NotEqual(start, dragged.StartDateTime);

            this.Raise("OnKeyDown", new KeyEventArgs(Keys.Escape));
            // A further move of 36 pixels and the release come after Escape and must not move the
            // appointment again.
            this.Raise("OnMouseMove", new MouseEventArgs(MouseButtons.Left, 1, to.X, to.Y + 36, 0));
            this.Raise("OnMouseUp", new MouseEventArgs(MouseButtons.Left, 1, to.X, to.Y + 36, 0));

            Assert.Equal(start, dragged.StartDateTime);
            Assert.Equal(end, dragged.EndDateTime);
        }
    }
}
