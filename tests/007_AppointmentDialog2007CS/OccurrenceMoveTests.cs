/*
 * Checks that moving an occurrence from 09:00 to 11:00 in its dialog makes the day view redraw at
 * once. The test opens today's occurrence through the shared helper and listens to the view's
 * Invalidated event. It then types 11:00 as the start time and saves, and requires at least one
 * invalidation once the occurrence's start is 11:00.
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
    /// <summary>An occurrence moved in its dialog (09:00 to 11:00) draws the day view again at once, so its old box goes.</summary>
    public class OccurrenceMoveTests : IDisposable
    {
        private readonly frmTestApp app = new frmTestApp();

        public void Dispose()
        {
            foreach (Form form in Application.OpenForms.Cast<Form>().ToList())
                form.Dispose();
        }

        [Fact]
        public void OccurrenceMovedInItsDialog_DrawsTheDayViewAgain()
        {
            this.app.Show();
            UltraDayView dayView = (UltraDayView)this.app.Controls.Find("ultraDayView1", true).Single();
            AppointmentDialog2007 dialog = OccurrenceReminderTests.OpenOccurrence(dayView, d => { });
            Appointment occurrence = OccurrenceReminderTests.Initial(dialog);
            // Only a redraw once the occurrence has moved counts.
            bool invalidated = false;
            // The |= keeps true once any invalidation sees the moved start; earlier invalidations,
            // still at 09:00, add nothing.
            dayView.Invalidated += (s, e) => invalidated |= occurrence.StartDateTime == DateTime.Today.AddHours(11);
            string format = System.Globalization.CultureInfo.CurrentCulture.DateTimeFormat.ShortTimePattern.Replace("ss", "");
            // Typed in the culture's short time format with any "ss" removed, matching the combo's
            // own text.
            AppointmentDialog2007Tests.Find<UltraComboEditor>(dialog, "cboStartTime").Text = DateTime.Today.AddHours(11).ToString(format);
            AppointmentDialog2007Tests.Click(dialog, "Event_Actions_Save");
            Assert.Equal(DateTime.Today.AddHours(11), occurrence.StartDateTime);
            Assert.True(invalidated);
        }
    }
}
