/*
 * Checks that "Open this occurrence" on a daily appointment edits only that day. The shared helper
 * makes the first appointment daily and opens today's occurrence. The test renames that occurrence
 * and saves, then checks that the occurrence still belongs to the original series and carries the
 * new subject while the series root keeps "Double-click me".
 */
using System;
using System.Linq;
using System.Windows.Forms;
using AppointmentDialog2007_CS;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.UltraWinSchedule;
using Xunit;

namespace AppointmentDialog2007CS.Tests
{
    /// <summary>"Open this occurrence" of a daily appointment edits that occurrence alone, not the series.</summary>
    public class OccurrenceChoiceTests : IDisposable
    {
        private readonly frmTestApp app = new frmTestApp();

        public void Dispose()
        {
            foreach (Form form in Application.OpenForms.Cast<Form>().ToList())
                form.Dispose();
        }

        [Fact]
        public void OpenThisOccurrence_RenamesOnlyThatDay()
        {
            this.app.Show();
            UltraDayView dayView = (UltraDayView)this.app.Controls.Find("ultraDayView1", true).Single();
            Appointment root = dayView.CalendarInfo.Appointments[0];
            // The empty setUp leaves the dialog unchanged before the recurrence is set.
            AppointmentDialog2007 dialog = OccurrenceReminderTests.OpenOccurrence(dayView, d => { });
            // The appointment the dialog was opened with, which here is the occurrence.
            Appointment occurrence = OccurrenceReminderTests.Initial(dialog);
            ((UltraTextEditor)dialog.Controls.Find("txtSubject", true).Single()).Text = "Renamed";
            AppointmentDialog2007Tests.Click(dialog, "Event_Actions_Save");
            Assert.Same(root, occurrence.RecurringAppointmentRoot);
            Assert.Equal("Renamed", occurrence.Subject);
            Assert.Equal("Double-click me", root.Subject);
        }
    }
}
