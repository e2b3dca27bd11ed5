/*
 * Checks that the print demo's main dialog applies its two Allow options when a new all-day event
 * is made from the calendar child window. It shows the main dialog, unticks both options, and
 * registers an idle handler that finds the appointment dialog by its recurrence control, records
 * whether that control is visible, and saves. It then calls the child's toolbar click handler for
 * the all-day event tool and checks that one plain appointment was added.
 */
using System;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.UltraWinSchedule;
using Infragistics.Win.UltraWinToolbars;
using Xunit;

namespace WinSchedulePrintDemo.Tests
{
    public class AllowOptionsTests
    {
        private const BindingFlags Flags = BindingFlags.Instance | BindingFlags.NonPublic | BindingFlags.Public;

        // With "Allow all day events" and "Allow recurring appointments" unticked, New All Day Event opens a dialog without
        // Recurrence, and saving it adds a plain appointment.
        [Fact]
        public void UntickedOptions_NewAllDayEventAddsAPlainAppointment_WithoutRecurrenceOffered()
        {
            MainDialog main = new MainDialog();
            try
            {
                main.Show();
                Application.DoEvents();
                // The first MDI child is taken to be the calendar window whose calendar info
                // receives the appointment.
                CalendarInfoDialog child = (CalendarInfoDialog)main.MdiChildren[0];
                ((UltraCheckEditor)typeof(MainDialog).GetField("chkAllowAllDayEvents", Flags).GetValue(main)).Checked = false;
                ((UltraCheckEditor)typeof(MainDialog).GetField("chkAllowRecurringAppointments", Flags).GetValue(main)).Checked = false;
                UltraCalendarInfo info = child.CalendarInfo;
                int before = info.Appointments.Count;
                // The value stays null until the idle handler runs, and Assert.False also fails on
                // null, so a dialog that never appeared fails the test.
                bool? recurrenceOffered = null;
                EventHandler idle = null;
                idle = (s, e) =>
                {
                    // The dialog is recognised by having a direct child named recurrence.
                    Form dialog = Application.OpenForms.Cast<Form>().FirstOrDefault(f => f.Visible && f.Controls.ContainsKey("recurrence"));
                    if (dialog == null)
                        return;
                    // The handler unsubscribes before acting, so it saves only the first dialog it
                    // finds.
                    Application.Idle -= idle;
                    recurrenceOffered = dialog.Controls["recurrence"].Visible;
                    ((Button)dialog.Controls["save"]).PerformClick();
                };
                Application.Idle += idle;
                Type type = typeof(WinSchedule_Print_Demo_VB.CalendarInfoDialog);
                // tbMain is read as a property and the click handler as a method, both from the
                // type in the WinSchedule_Print_Demo_VB namespace.
                UltraToolbarsManager manager = (UltraToolbarsManager)type.GetProperty("tbMain", Flags).GetValue(child);
                // The dialog opens during this call, and the idle handler saves it before the call
                // returns.
                type.GetMethod("tbMain_ToolClick", Flags).Invoke(child, new object[] { manager, new ToolClickEventArgs(manager.Tools["ActionAddAllDayEvent"]) });
                // The handler is removed again in case no dialog appeared, so it does not outlive
                // the test.
                Application.Idle -= idle;

                Assert.False(recurrenceOffered);
                Assert.Equal(before + 1, info.Appointments.Count);
                // The last appointment is taken as the new one, and AllDayEvent false shows the
                // request became a plain appointment.
                Assert.False(info.Appointments.Cast<Appointment>().Last().AllDayEvent);
            }
            finally
            {
                main.Close();
            }
        }
    }
}
