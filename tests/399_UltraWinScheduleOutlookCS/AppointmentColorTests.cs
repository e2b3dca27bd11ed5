/*
 * Checks, by reading a pixel, that an orange appointment appearance set through the coloring
 * dialog's property grid fills the day view's appointment. The appointment starts at the time
 * under the view's centre, so it is drawn on screen. The Color tool opens the dialog, and the
 * handler registered with WhenShown sets the colour and closes the dialog. The day view is then
 * drawn into a bitmap.
 */
using System;
using System.Drawing;
using System.Windows.Forms;
using Appointment_Grouping_CS;
using Infragistics.Win.UltraWinSchedule;
using Xunit;
using static UltraWinSchedule_Outlook_CS.Tests.TestSupport;

namespace UltraWinSchedule_Outlook_CS.Tests
{
    public class AppointmentColorTests
    {
        // The Color dialog sets AppointmentAppearance's back colour to orange: the day view's appointment is filled orange.
        [Fact]
        public void AnOrangeAppointmentAppearance_FillsTheDayViewsAppointments()
        {
            frmMain form = new frmMain();
            try
            {
                form.Show();
                Application.DoEvents();
                UltraDayView dayView = Get<UltraDayView>(form, "ultraDayView1");
                UltraCalendarInfo info = Get<UltraCalendarInfo>(form, "ultraCalendarInfo1");
                // The centre point of the client area decides the start time, and the appointment
                // runs for one hour from it.
                DateTime start = dayView.DateTimeFromPoint(new Point(dayView.ClientSize.Width / 2, dayView.ClientSize.Height / 2)).Value;
                Appointment appointment = info.Appointments.Add(start, start.AddHours(1), "Visit");
                WhenShown<frmCalendarColoring>(dialog =>
                {
                    ((UltraCalendarLook)((PropertyGrid)Find(dialog, "propGrid")).SelectedObject).AppointmentAppearance.BackColor = Color.Orange;
                    dialog.Close();
                });
                ClickTool(form, "Color");
                Application.DoEvents();

                // AppointmentBounds is reached through Call and gives the appointment's rectangle
                // in the view's coordinates.
                Rectangle box = (Rectangle)Call(dayView, "AppointmentBounds", appointment);
                using (Bitmap bitmap = new Bitmap(dayView.Width, dayView.Height))
                {
                    dayView.DrawToBitmap(bitmap, new Rectangle(Point.Empty, dayView.Size));
                    // The sample is taken 4 pixels inside the right edge, at half the
                    // appointment's height.
                    Assert.Equal(Color.Orange.ToArgb(), bitmap.GetPixel(box.Right - 4, box.Top + box.Height / 2).ToArgb());
                }
            }
            finally
            {
                form.Close();
                form.Dispose();
            }
        }
    }
}
