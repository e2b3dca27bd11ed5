/*
 * Checks that the appointment dialog, opened on an appointment that runs past midnight, shows the
 * next day in its end-date combo rather than the start day. The calendar's first appointment is
 * moved to run from 9:00 until 8:00 the following morning before the dialog opens.
 */
using System;
using System.Linq;
using System.Windows.Forms;
using AppointmentDialog2007_CS;
using Infragistics.Win.UltraWinSchedule;
using Xunit;

namespace AppointmentDialog2007CS.Tests
{
    /// <summary>Reopening an appointment that ends the next morning shows its own end date.</summary>
    public class OvernightEndTests : IDisposable
    {
        private readonly frmTestApp app = new frmTestApp();

        /// <summary>
        /// Closes every open form, including the dialog that DisplayAppointmentDialog leaves open.
        /// </summary>
        public void Dispose()
        {
            foreach (Form form in Application.OpenForms.Cast<Form>().ToList())
                form.Dispose();
        }

        [Fact]
        public void ReopenedOvernightAppointment_ShowsItsOwnEndDate()
        {
            this.app.Show();
            UltraCalendarInfo calendar = ((UltraDayView)this.app.Controls.Find("ultraDayView1", true).Single()).CalendarInfo;
            Appointment appointment = calendar.Appointments[0];
            DateTime day = new DateTime(2026, 12, 18);
            appointment.StartDateTime = day.AddHours(9);
            appointment.EndDateTime = day.AddDays(1).AddHours(8);

            calendar.DisplayAppointmentDialog(appointment);
            // Single fails if the call opened no dialog or if an earlier one is still open.
            AppointmentDialog2007 dialog = Application.OpenForms.OfType<AppointmentDialog2007>().Single();
            // The end is day + 1 at 08:00, and the combo should hold that end's bare date, day + 1
            // at midnight.
            Assert.Equal(day.AddDays(1), AppointmentDialog2007Tests.Find<UltraCalendarCombo>(dialog, "dtpEndTime").Value);
        }
    }
}
