/*
 * Checks that the 2003 recurrence dialog refuses to save a weekly pattern with no day checked. It
 * must show a message box, stay open, and leave the appointment without a recurrence. The dialog
 * is opened modally through a non-public UltraCalendarInfo method, so a timer and an
 * Application.Idle handler drive it from inside that modal loop. The results are read only after
 * the call returns.
 */
using System;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.UltraWinSchedule;
using Xunit;

namespace RecurrenceDialog2003_CS.Tests
{
    public class DialogRangeTests
    {
        [Fact]
        public void SavingAWeeklyPatternWithNoDay_IsRefusedWithAMessage_AndTheDialogStaysOpen()
        {
            frmMain form = new frmMain();
            try
            {
                form.Show();
                UltraCalendarInfo info = (UltraCalendarInfo)typeof(frmMain).GetField("ultraCalendarInfo1", BindingFlags.Instance | BindingFlags.NonPublic).GetValue(form);
                Appointment appointment = info.Appointments.Add(DateTime.Today.AddHours(9), DateTime.Today.AddHours(10), "Standup");
                // pressed makes the Save press happen on one tick only; told records that a
                // message box appeared; stayedOpen records the dialog's state after the refusal.
                bool pressed = false, stayedOpen = false, told = false;
                // The message box is answered while its loop idles (the timer doesn't tick inside its own handler).
                EventHandler answer = (s, e) =>
                {
                    // The box is matched by its type name among the visible open forms. Closing it
                    // ends its modal loop, which lets PerformClick return.
                    Form box = Application.OpenForms.Cast<Form>().FirstOrDefault(f => f.GetType().Name == "MessageBoxForm" && f.Visible);
                    told |= box != null;
                    if (box != null)
                        box.Close();
                };
                Application.Idle += answer;
                // A later tick, after the press, closes the dialog so the blocking call below can
                // return.
                Timer timer = new Timer { Interval = 100 };
                timer.Tick += (s, e) =>
                {
                    RecurrenceDialog2003 dialog = Application.OpenForms.OfType<RecurrenceDialog2003>().FirstOrDefault();
                    if (dialog != null && !pressed)
                    {
                        pressed = true;
                        ((RadioButton)dialog.Controls.Find("weekly", true).Single()).Checked = true;
                        foreach (CheckBox day in Enum.GetNames(typeof(System.DayOfWeek)).Select(d => dialog.Controls.Find(d, true).Single()))
                            day.Checked = false;
                        ((Button)dialog.Controls.Find("Save", true).Single()).PerformClick();
                        // This is read once PerformClick has returned, which happens only after
                        // the idle handler has closed the message box.
                        stayedOpen = dialog.Visible;
                    }
                    else if (dialog != null)
                    {
                        // The timer stops before the dialog closes, so no tick runs against a
                        // closed dialog.
                        timer.Stop();
                        dialog.Close();
                    }
                };
                timer.Start();
                typeof(UltraCalendarInfo).GetMethod("DisplayAppointmentRecurrenceDialog", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(info, new object[] { appointment });
                timer.Dispose();
                // Application.Idle is a static event, so the handler is removed to keep it out of
                // later tests.
                Application.Idle -= answer;
                Assert.True(told && stayedOpen);
                Assert.Null(appointment.Recurrence);
            }
            finally
            {
                form.Close();
            }
        }
    }
}
