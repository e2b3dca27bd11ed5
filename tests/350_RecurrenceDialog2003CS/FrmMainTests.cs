/*
 * Tests saving and removing recurrences through the 2003 recurrence dialog opened for frmMain's
 * calendar info. EditRecurrence opens the dialog through a non-public method that blocks while it
 * is shown. A timer, ticking in the dialog's message loop, fills the controls and presses a button
 * once the dialog appears, and the call returns after that button closes it. Shown reads the
 * appointments the views display over a range, including generated occurrences, so tests can
 * compare their start times.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.UltraWinSchedule;
using Xunit;

namespace RecurrenceDialog2003_CS.Tests
{
    public class FrmMainTests
    {
        // Presses the appointment dialog's Recurrence button; when the 2003 dialog shows, sets its
        // controls and presses the named button.
        private static void EditRecurrence(UltraCalendarInfo info, Appointment appointment, Action<Form> setControls, string button)
        {
            // The Invoke at the end blocks while the dialog is open, so everything done to the
            // dialog happens inside this tick handler.
            Timer timer = new Timer { Interval = 50 };
            timer.Tick += (s, e) =>
            {
                RecurrenceDialog2003 dialog = Application.OpenForms.OfType<RecurrenceDialog2003>().FirstOrDefault();
                if (dialog == null)
                    return;
                // The timer is stopped before acting, so a slow button can't be pressed a second
                // time by a later tick.
                timer.Stop();
                setControls(dialog);
                ((Button)dialog.Controls.Find(button, true).Single()).PerformClick();
            };
            timer.Start();
            typeof(UltraCalendarInfo).GetMethod("DisplayAppointmentRecurrenceDialog", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(info, new object[] { appointment });
        }

        private static T Find<T>(Form dialog, string name) where T : Control
        {
            // The search includes nested children, and Single throws when the name is missing or
            // repeated, so a renamed control fails the test at once.
            return (T)dialog.Controls.Find(name, true).Single();
        }

        // The appointments the calendar's views show from start to end.
        private static List<Appointment> Shown(UltraCalendarInfo info, DateTime start, DateTime end)
        {
            // GetShownAppointments is non-public and returns a List<Appointment>; the cast depends
            // on that return type.
            return (List<Appointment>)typeof(UltraCalendarInfo).GetMethod("GetShownAppointments", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(info, new object[] { start, end });
        }

        [Fact]
        public void SavingADailyRecurrence_ShowsItsOccurrences_AndRemoveTakesThemAway()
        {
            frmMain form = new frmMain();
            try
            {
                form.Show();
                UltraCalendarInfo info = (UltraCalendarInfo)typeof(frmMain).GetField("ultraCalendarInfo1", BindingFlags.Instance | BindingFlags.NonPublic).GetValue(form);
                Appointment appointment = info.Appointments.Add(DateTime.Today.AddHours(9), DateTime.Today.AddHours(10), "Standup");
                EditRecurrence(info, appointment, d =>
                {
                    Find<RadioButton>(d, "daily").Checked = true;
                    // Worked example: daily, every 2 days, ending after 3, starting today at 9:00
                    // gives today, today+2 and today+4 at 9:00. All three fall inside the 10-day
                    // window, and no fourth date follows.
                    Find<NumericUpDown>(d, "interval").Value = 2;
                    Find<RadioButton>(d, "endAfter").Checked = true;
                    Find<NumericUpDown>(d, "occurrences").Value = 3;
                }, "Save");
                DateTime today = DateTime.Today;
                Assert.Equal(new[] { today.AddHours(9), today.AddDays(2).AddHours(9), today.AddDays(4).AddHours(9) }, Shown(info, today, today.AddDays(10)).Select(a => a.StartDateTime));

                EditRecurrence(info, appointment, d => { }, "RemoveRecurrence");
                Assert.Null(appointment.Recurrence);
                // Once the recurrence is removed, the window holds only the appointment itself.
                Assert.Equal(new[] { appointment }, Shown(info, today, today.AddDays(10)));
            }
            finally
            {
                form.Close();
            }
        }

        [Fact]
        public void RemovingTheRecurrenceFromAnOccurrence_EndsTheSeries()
        {
            frmMain form = new frmMain();
            try
            {
                form.Show();
                UltraCalendarInfo info = (UltraCalendarInfo)typeof(frmMain).GetField("ultraCalendarInfo1", BindingFlags.Instance | BindingFlags.NonPublic).GetValue(form);
                Appointment appointment = info.Appointments.Add(DateTime.Today.AddHours(9), DateTime.Today.AddHours(10), "Standup");
                EditRecurrence(info, appointment, d => Find<RadioButton>(d, "daily").Checked = true, "Save");
                DateTime today = DateTime.Today;
                // The second shown entry is a generated occurrence rather than the appointment
                // itself, so removal is started from an occurrence; the series is still expected
                // to end on the original appointment.
                Appointment occurrence = Shown(info, today, today.AddDays(3))[1];

                EditRecurrence(info, occurrence, d => { }, "RemoveRecurrence");
                Assert.Null(appointment.Recurrence);
                Assert.Equal(new[] { appointment }, Shown(info, today, today.AddDays(3)));
            }
            finally
            {
                form.Close();
            }
        }
    }
}
