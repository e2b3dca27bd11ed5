/*
 * Checks that once an appointment has been clicked and selected, a click on an empty slot below it
 * clears the appointment selection and selects the slot under the click.
 */
using System;
using System.Drawing;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.UltraWinSchedule;
using Xunit;
using static UltraWinSchedule_Outlook_CS.Tests.TestSupport;

namespace UltraWinSchedule_Outlook_CS.Tests
{
    public class EmptySlotClickTests
    {
        private static void Click(Control view, Point point)
        {
            // Sends a left-button down and then an up through the protected handlers, both at the
            // same point.
            foreach (string handler in new[] { "OnMouseDown", "OnMouseUp" })
                typeof(Control).GetMethod(handler, BindingFlags.Instance | BindingFlags.NonPublic).Invoke(view, new object[] { new MouseEventArgs(MouseButtons.Left, 1, point.X, point.Y, 0) });
        }

        // Click Dentist, then an empty slot below it: the slot is selected and Dentist no longer is.
        [Fact]
        public void AClickOnAnEmptySlot_LeavesNoAppointmentSelected()
        {
            frmMain form = new frmMain();
            try
            {
                form.Show();
                Application.DoEvents();
                UltraDayView dayView = Get<UltraDayView>(form, "ultraDayView1");
                UltraCalendarInfo info = Get<UltraCalendarInfo>(form, "ultraCalendarInfo1");
                // A third of the way down leaves room for a second point 100 pixels lower that is
                // still inside the view.
                Point middle = new Point(dayView.ClientSize.Width / 2, dayView.ClientSize.Height / 3);
                DateTime start = dayView.DateTimeFromPoint(middle).Value;
                Appointment dentist = info.Appointments.Add(start, start.AddHours(1), "Dentist");
                // Pumps messages so the new appointment is laid out before it is clicked.
                Application.DoEvents();

                Click(dayView, middle);
                Assert.Same(dentist, info.SelectedAppointments[0]);
                // The test holds only if this point falls outside the one-hour appointment.
                Point empty = new Point(middle.X, middle.Y + 100);
                Click(dayView, empty);

                Assert.Equal(0, info.SelectedAppointments.Count);
                // The selected slot range starts at the time under the empty point.
                Assert.Equal(dayView.DateTimeFromPoint(empty).Value, dayView.SelectedTimeSlotRange.StartDateTime);
            }
            finally
            {
                form.Close();
                form.Dispose();
            }
        }
    }
}
