/*
 * Shows the timeline form and opens the appointment dialog for its first appointment.
 * DisplayAppointmentDialog does not return until the dialog closes, so the dialog is driven from
 * inside its own modal loop by a WinForms timer and an Application.Idle handler. The first timer
 * tick that finds the dialog sets the end two hours before the start and clicks save. The idle
 * handler closes any visible message box and records that one appeared. A later tick closes the
 * dialog, and the test then checks the message, the open dialog and the unchanged appointment
 * times.
 */
using System;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.UltraWinSchedule;
using Xunit;

namespace TouchEnabledTimeline.Tests
{
    public class DialogRangeTests
    {
        [Fact]
        public void SavingAnEndBeforeTheStart_IsRefusedWithAMessage_AndTheDialogStaysOpen()
        {
            TouchEnabledTimeline form = new TouchEnabledTimeline();
            try
            {
                form.Show();
                // Reads the form's private calendar field by reflection; Appointments[0] is the
                // first loaded appointment.
                UltraCalendarInfo calendar = (UltraCalendarInfo)typeof(TouchEnabledTimeline).GetField("ultraCalendarInfo1", BindingFlags.Instance | BindingFlags.NonPublic).GetValue(form);
                Appointment appointment = calendar.Appointments[0];
                // Captured before the dialog opens so the final assertion can show that the
                // refused save wrote nothing back.
                DateTime start = appointment.StartDateTime, end = appointment.EndDateTime;
                bool pressed = false, stayedOpen = false, told = false;
                // The message box is answered while its loop idles (the timer doesn't tick inside its own handler).
                EventHandler answer = (s, e) =>
                {
                    Form box = Application.OpenForms.Cast<Form>().FirstOrDefault(f => f.GetType().Name == "MessageBoxForm" && f.Visible);
                    told |= box != null;
                    if (box != null)
                        box.Close();
                };
                Application.Idle += answer;
                Timer timer = new Timer { Interval = 100 };
                timer.Tick += (s, e) =>
                {
                    // The dialog is recognised as the open form with a direct child named "save";
                    // before it is shown this finds nothing and the tick does nothing.
                    Form dialog = Application.OpenForms.Cast<Form>().FirstOrDefault(f => f.Controls.Find("save", false).Length > 0);
                    // The pressed flag limits editing and saving to the first tick that finds the
                    // dialog; the next such tick closes it.
                    if (dialog != null && !pressed)
                    {
                        pressed = true;
                        ((DateTimePicker)dialog.Controls.Find("end", false)[0]).Value = start.AddHours(-2);
                        ((Button)dialog.Controls.Find("save", false)[0]).PerformClick();
                        // PerformClick runs the save handler synchronously, so any message box
                        // loop has already ended when visibility is read here.
                        stayedOpen = dialog.Visible;
                    }
                    else if (dialog != null)
                    {
                        // Stopping before closing keeps further ticks from running once the dialog
                        // is gone.
                        timer.Stop();
                        dialog.Close();
                    }
                };
                timer.Start();
                // Blocks in the dialog's modal loop, which pumps the timer ticks and the idle
                // events.
                calendar.DisplayAppointmentDialog(appointment);
                timer.Dispose();
                // Application.Idle is static, so the handler must be removed or it would keep
                // closing message boxes after this test.
                Application.Idle -= answer;
                Assert.True(told && stayedOpen);
                Assert.Equal(new[] { start, end }, new[] { appointment.StartDateTime, appointment.EndDateTime });
            }
            finally
            {
                // Closes the form even when an assertion fails.
                form.Close();
            }
        }
    }
}
