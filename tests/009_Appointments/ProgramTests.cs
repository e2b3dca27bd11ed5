/*
 * Runs the Appointments program's non-public static Main by reflection, and closes its form from
 * an Application.Idle handler once the form is visible. The handler removes itself before closing,
 * so it does not fire again. Main returning and the form being disposed show that the message loop
 * ended with the form.
 */
using System;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Extension;
using Xunit;

namespace Appointments.Tests
{
    public class ProgramTests
    {
        [Fact]
        public void Main_ShowsTheSampleForm_AndEndsWhenItCloses()
        {
            SampleForm shown = null;
            EventHandler closeWhenShown = null;
            closeWhenShown = (s, e) =>
            {
                shown = Application.OpenForms.OfType<SampleForm>().FirstOrDefault();
                if (shown != null && shown.Visible)
                {
                    Application.Idle -= closeWhenShown;
                    shown.Close();
                }
            };
            Application.Idle += closeWhenShown;

            Type program = Assembly.Load("Appointments").GetType("Appointments.Program");
            program.GetMethod("Main", BindingFlags.Static | BindingFlags.NonPublic).Invoke(null, null);

            Assert.NotNull(shown);
            Assert.True(shown.IsDisposed);
        }
    }
}
