/*
 * Checks that a locked appointment in a doctor's day view resists both ways of changing it. A
 * simulated left-button drag 75 pixels down from the appointment's top must leave its start time
 * unchanged. The modal appointment dialog must show its "save" control disabled.
 */
using System;
using System.Drawing;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.Misc.Samples;
using Infragistics.Win.UltraWinSchedule;
using Xunit;

public class LockedTests
{
    /// <summary>
    /// Calls the view's protected mouse handler directly with the left button and one click at x =
    /// 20, bypassing real input.
    /// </summary>
    static void Mouse(Control view, string handler, int y)
    {
        typeof(Control).GetMethod(handler, BindingFlags.Instance | BindingFlags.NonPublic).Invoke(view, new object[] { new MouseEventArgs(MouseButtons.Left, 1, 20, y, 0) });
    }

    [Fact]
    public void ALockedAppointment_CanNeitherBeDraggedNorSavedFromItsDialog()
    {
        using (var form = new frmMain())
        {
            form.Show();
            var panel = form.Controls.OfType<FlowLayoutPanel>().Single().Controls.OfType<DoctorPanel>().First();
            var dayView = (UltraDayView)panel.Controls.Find("dvSchedule", true)[0];
            var appointment = dayView.CalendarInfo.Appointments[0];
            DateTime start = appointment.StartDateTime;
            // AppointmentBounds is non-public on ControlWithActivityBase and is called by
            // reflection to get the appointment's drawn rectangle, so the drag can start inside
            // it.
            Rectangle box = (Rectangle)typeof(ControlWithActivityBase).GetMethod("AppointmentBounds", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(dayView, new object[] { appointment });
            Mouse(dayView, "OnMouseDown", box.Top + 5);
            Mouse(dayView, "OnMouseMove", box.Top + 80);
            Mouse(dayView, "OnMouseUp", box.Top + 80);
            Assert.Equal(start, appointment.StartDateTime);

            bool? saveEnabled = null;
            // DisplayAppointmentDialog blocks until the dialog closes. A WinForms timer still
            // ticks inside the dialog's modal loop, so its handler can find the dialog by its
            // "save" child, read Enabled and close it.
            var timer = new Timer { Interval = 100 };
            timer.Tick += (s, e) =>
            {
                var dialog = Application.OpenForms.Cast<Form>().FirstOrDefault(f => f.Controls.Find("save", false).Length > 0);
                if (dialog == null)
                    return;
                timer.Stop();
                saveEnabled = dialog.Controls.Find("save", false)[0].Enabled;
                dialog.Close();
            };
            timer.Start();
            dayView.CalendarInfo.DisplayAppointmentDialog(appointment);
            timer.Dispose();
            // If the dialog is never found, saveEnabled stays null and Assert.False fails on null,
            // so a missing dialog fails the test too.
            Assert.False(saveEnabled);
        }
    }
}
