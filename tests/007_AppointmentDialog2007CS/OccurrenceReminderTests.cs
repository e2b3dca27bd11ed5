/*
 * Checks that an occurrence opened from the day view shows the 15-minute reminder saved on its
 * daily series. OpenOccurrence, shared with the other occurrence tests, runs setUp on the first
 * appointment's dialog, makes it daily and saves. It then double-clicks today's 9:00 occurrence in
 * the view. A timer accepts the recurrence dialog and picks "Open this occurrence" when the view
 * asks. Initial exposes the dialog's private starting appointment so tests can reach the
 * occurrence.
 */
using System;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using AppointmentDialog2007_CS;
using Infragistics.Win.UltraWinSchedule;
using Infragistics.Win.UltraWinToolbars;
using Xunit;

namespace AppointmentDialog2007CS.Tests
{
    /// <summary>A daily appointment saved with a 15-minute reminder; its occurrence, opened from the day view, shows that reminder.</summary>
    public class OccurrenceReminderTests : IDisposable
    {
        private readonly frmTestApp app = new frmTestApp();

        public void Dispose()
        {
            foreach (Form form in Application.OpenForms.Cast<Form>().ToList())
                form.Dispose();
        }

        private static ComboBoxTool ReminderTool(AppointmentDialog2007 dialog)
        {
            // The ribbon's reminder combo tool, found by its key.
            return (ComboBoxTool)AppointmentDialog2007Tests.Toolbars(dialog).Tools["Event_Options_Reminder"];
        }

        [Fact]
        public void DailyAppointmentWithAReminder_ItsOccurrenceShowsTheReminder()
        {
            this.app.Show();
            UltraDayView dayView = (UltraDayView)this.app.Controls.Find("ultraDayView1", true).Single();
            Appointment appointment = dayView.CalendarInfo.Appointments[0];
            // Index 4 is set on the series' dialog before the recurrence is added and the series
            // is saved.
            AppointmentDialog2007 occurrenceDialog = OpenOccurrence(dayView, dialog => ReminderTool(dialog).SelectedIndex = 4);
            Assert.Same(appointment, Initial(occurrenceDialog).RecurringAppointmentRoot);
            Assert.Equal(4, ReminderTool(occurrenceDialog).SelectedIndex);
        }

        internal static Appointment Initial(AppointmentDialog2007 dialog)
        {
            // Reads the dialog's non-public initialAppointment field: the appointment the dialog
            // was opened for.
            return (Appointment)typeof(AppointmentDialog2007).GetField("initialAppointment", BindingFlags.Instance | BindingFlags.NonPublic).GetValue(dialog);
        }

        /// <summary>Makes the view's first appointment daily (after setUp on its dialog), saves it, and opens today's occurrence from the view.</summary>
        internal static AppointmentDialog2007 OpenOccurrence(UltraDayView dayView, Action<AppointmentDialog2007> setUp)
        {
            // The recurrence dialog is accepted as it opens (Daily, every day); the occurrence is opened by "Open this occurrence".
            Timer answer = new Timer { Interval = 50 };
            // Each tick clicks the answer in whichever asking window is open; ticks with none open
            // do nothing.
            answer.Tick += (s, e) =>
            {
                // RecurrenceDialog2007 is accepted with its OK button, and
                // RecurrenceEditTypeDialog with the button captioned "Open this occurrence".
                Form asking = Application.OpenForms.Cast<Form>().FirstOrDefault(f => f is RecurrenceDialog2007 || f is RecurrenceEditTypeDialog);
                if (asking != null)
                    Descendants(asking).OfType<Button>().First(b => b.Name == "OK" || b.Text == "Open this occurrence").PerformClick();
            };
            answer.Start();
            try
            {
                dayView.CalendarInfo.DisplayAppointmentDialog(dayView.CalendarInfo.Appointments[0]);
                AppointmentDialog2007 dialog = Application.OpenForms.OfType<AppointmentDialog2007>().Single();
                // setUp runs before the recurrence is added, so its changes are saved with the
                // series.
                setUp(dialog);
                // Blocks while the modal recurrence dialog is open, until the timer accepts it
                // with its defaults.
                AppointmentDialog2007Tests.Click(dialog, "Event_Options_Recurrence");
                AppointmentDialog2007Tests.Click(dialog, "Event_Actions_Save");

                int x = dayView.ClientSize.Width / 2;
                // The first row in the middle column whose time is later than 9:00 lies inside
                // today's 9:00–10:00 occurrence; First throws if no row qualifies.
                int y = Enumerable.Range(0, dayView.ClientSize.Height).First(py => dayView.DateTimeFromPoint(new System.Drawing.Point(x, py)) > DateTime.Today.AddHours(9));
                // The double click is sent through the protected handler; the view asks whether to
                // open the occurrence or the series, and the timer answers.
                typeof(Control).GetMethod("OnMouseDoubleClick", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(dayView, new object[] { new MouseEventArgs(MouseButtons.Left, 2, x, y, 0) });
            }
            finally
            {
                // Disposed only after the double click, so the timer is still running while the
                // view asks.
                answer.Dispose();
            }
            // The occurrence's dialog is the only appointment dialog still open, since the series'
            // dialog closed on Save.
            return Application.OpenForms.OfType<AppointmentDialog2007>().Single();
        }

        internal static System.Collections.Generic.IEnumerable<Control> Descendants(Control parent)
        {
            // Pre-order: each control, then all of its descendants, at every depth.
            return parent.Controls.Cast<Control>().SelectMany(c => new[] { c }.Concat(Descendants(c)));
        }
    }
}
