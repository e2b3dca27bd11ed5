using System;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.UltraWinSchedule;
using Xunit;

namespace RecurrenceDialog2003_CS.Tests
{
    public class FrmMainTests
    {
        // Presses the appointment dialog's Recurrence button; when the 2003 dialog shows, types the
        // pattern's text and presses the named button.
        private static void EditRecurrence(UltraCalendarInfo info, Appointment appointment, string text, string button)
        {
            Timer timer = new Timer { Interval = 50 };
            timer.Tick += (s, e) =>
            {
                RecurrenceDialog2003 dialog = Application.OpenForms.OfType<RecurrenceDialog2003>().FirstOrDefault();
                if (dialog == null)
                    return;
                timer.Stop();
                dialog.Controls.Find("description", true).Single().Text = text;
                ((Button)dialog.Controls.Find(button, true).Single()).PerformClick();
            };
            timer.Start();
            typeof(UltraCalendarInfo).GetMethod("DisplayAppointmentRecurrenceDialog", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(info, new object[] { appointment });
        }

        [Fact]
        public void SavingARecurrence_MakesAPlainAppointmentRecur_AndRemoveTakesItAway()
        {
            frmMain form = new frmMain();
            try
            {
                form.Show();
                UltraCalendarInfo info = (UltraCalendarInfo)typeof(frmMain).GetField("ultraCalendarInfo1", BindingFlags.Instance | BindingFlags.NonPublic).GetValue(form);
                Appointment appointment = info.Appointments.Add(DateTime.Today.AddHours(9), DateTime.Today.AddHours(10), "Standup");
                EditRecurrence(info, appointment, "Every weekday", "Save");
                Assert.Equal("Every weekday", appointment.Recurrence.Description);

                EditRecurrence(info, appointment, "", "RemoveRecurrence");
                Assert.Null(appointment.Recurrence);
            }
            finally
            {
                form.Close();
            }
        }
    }
}
