/*
 * Drives the 2007-style appointment dialog on a recurring occurrence inside the test app's day
 * view, then checks the result on the appointment itself. Each test builds a new frmTestApp, shows
 * it and finds its one day view. Dispose closes every open form, so dialogs and message boxes left
 * by one test do not reach the next. The first test edits the subject, saves and forces a paint.
 * The second answers the delete prompts from a timer while the modal call blocks.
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
    /// <summary>An occurrence edited alone in the dialog keeps its changes when the day view draws again, and
    /// "Delete this occurrence" draws the day view again at once.</summary>
    public class OccurrenceTests : IDisposable
    {
        private readonly frmTestApp app = new frmTestApp();
        private readonly UltraDayView dayView;

        public OccurrenceTests()
        {
            this.app.Show();
            // Single throws when the name matches no control or several, so a renamed or
            // duplicated day view fails here rather than at a later assertion.
            this.dayView = (UltraDayView)this.app.Controls.Find("ultraDayView1", true).Single();
        }

        public void Dispose()
        {
            // ToList copies the open forms first, because disposing a form removes it from
            // Application.OpenForms while that collection is being enumerated.
            foreach (Form form in Application.OpenForms.Cast<Form>().ToList())
                form.Dispose();
        }

        [Fact]
        public void OccurrenceRenamedAlone_KeepsItsSubjectWhenTheViewDrawsAgain()
        {
            // The OccurrenceReminderTests helpers give the open dialog and the appointment whose
            // changes the test checks.
            AppointmentDialog2007 dialog = OccurrenceReminderTests.OpenOccurrence(this.dayView, d => { });
            Appointment occurrence = OccurrenceReminderTests.Initial(dialog);
            AppointmentDialog2007Tests.Find<UltraTextEditor>(dialog, "txtSubject").Text = "Dentist";
            AppointmentDialog2007Tests.Click(dialog, "Event_Actions_Save");
            // DrawToBitmap makes the day view paint, which is the redraw the new subject must
            // survive; the bitmap itself is thrown away.
            using (System.Drawing.Bitmap bitmap = new System.Drawing.Bitmap(this.dayView.Width, this.dayView.Height))
                this.dayView.DrawToBitmap(bitmap, new System.Drawing.Rectangle(System.Drawing.Point.Empty, bitmap.Size));
            Assert.Equal("Dentist", occurrence.Subject);
            // Being among the root's Variances shows the occurrence was saved as a change of its
            // own.
            Assert.Contains(occurrence, occurrence.RecurringAppointmentRoot.Recurrence.Variances);
        }

        [Fact]
        public void DeleteThisOccurrence_DrawsTheDayViewAgain()
        {
            AppointmentDialog2007 dialog = OccurrenceReminderTests.OpenOccurrence(this.dayView, d => { });
            Appointment occurrence = OccurrenceReminderTests.Initial(dialog);
            // Mono draws the forms again as a modal box closes: only a redraw once the occurrence is gone counts.
            bool invalidated = false;
            // The |= keeps the flag true once it is set, so a later redraw cannot clear it.
            this.dayView.Invalidated += (s, e) => invalidated |= occurrence.IsRemoved;
            // "Delete this occurrence", then Yes to the confirmation.
            Timer answer = new Timer { Interval = 50 };
            // Every 50 ms the tick looks at each form other than the app and the dialog, and
            // clicks each button labelled "Delete this occurrence" or Yes (with the & mnemonic
            // marker removed). This answers both prompts in turn while Click is still blocked in
            // the modal loop.
            answer.Tick += (s, e) =>
            {
                foreach (Form asking in Application.OpenForms.Cast<Form>().Where(f => f != this.app && f != dialog).ToList())
                    foreach (Button button in OccurrenceReminderTests.Descendants(asking).OfType<Button>().Where(b => b.Text == "Delete this occurrence" || b.Text.Replace("&", "") == "Yes"))
                        button.PerformClick();
            };
            answer.Start();
            try
            {
                // Returns only after the prompts have closed, which is why the timer has to be
                // started before this call.
                AppointmentDialog2007Tests.Click(dialog, "AppMenu_Delete");
            }
            finally
            {
                // Disposing stops the timer, so it cannot click buttons during a later test, even
                // if Click throws.
                answer.Dispose();
            }
            Assert.True(occurrence.IsRemoved);
            Assert.True(invalidated);
        }
    }
}
