/*
 * Checks that opening and closing the appointment dialog leaves no extra Application.Idle
 * handlers. The count is read through reflection from the Idle delegate on Mono's internal
 * windowing driver. One open-and-close cycle runs first and sets the baseline; five more must
 * leave the count unchanged.
 */
using System;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using AppointmentDialog2007_CS;
using Infragistics.Win.UltraWinSchedule;
using Xunit;

namespace AppointmentDialog2007CS.Tests
{
    /// <summary>An appointment dialog opened and closed leaves no Application.Idle handler behind (its ribbon's strips are thrown away).</summary>
    public class IdleHandlersTests : IDisposable
    {
        private readonly frmTestApp app = new frmTestApp();

        public void Dispose()
        {
            foreach (Form form in Application.OpenForms.Cast<Form>().ToList())
                form.Dispose();
        }

        /// <summary>The handlers on Application.Idle (Mono keeps them on its windowing driver's Idle event).</summary>
        private static int IdleHandlers()
        {
            // XplatUI and its static driver field exist in Mono's Windows Forms; where that type
            // is missing, GetType returns null and the call fails.
            object driver = typeof(Form).Assembly.GetType("System.Windows.Forms.XplatUI").GetField("driver", BindingFlags.Static | BindingFlags.NonPublic).GetValue(null);
            Delegate idle = (Delegate)driver.GetType().GetField("Idle", BindingFlags.Instance | BindingFlags.Public | BindingFlags.NonPublic).GetValue(driver);
            // A null delegate means nothing is subscribed, so the count is 0.
            return idle == null ? 0 : idle.GetInvocationList().Length;
        }

        [Fact]
        public void OpeningAndClosingTheDialog_LeavesNoIdleHandlersBehind()
        {
            this.app.Show();
            UltraCalendarInfo calendar = ((UltraDayView)this.app.Controls.Find("ultraDayView1", true).Single()).CalendarInfo;
            Action openAndClose = () =>
            {
                calendar.DisplayAppointmentDialog(calendar.Appointments[0]);
                AppointmentDialog2007 dialog = Application.OpenForms.OfType<AppointmentDialog2007>().Single();
                Application.DoEvents();
                // The Close button must dispose the dialog, not just hide it.
                AppointmentDialog2007Tests.Find<Button>(dialog, "cmdClose").PerformClick();
                Assert.True(dialog.IsDisposed);
                // Raises Idle once after each close, as the message loop would when it goes idle.
                Application.RaiseIdle(EventArgs.Empty);
            };
            // The warm-up cycle puts anything added once and then kept into the baseline.
            openAndClose();
            int before = IdleHandlers();

            // One handler left per dialog would raise the count by five.
            for (int i = 0; i < 5; i++)
                openAndClose();

            Assert.Equal(before, IdleHandlers());
        }
    }
}
