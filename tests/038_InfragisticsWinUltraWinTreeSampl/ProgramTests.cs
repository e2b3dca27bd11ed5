/*
 * Runs the sample program's entry point through reflection and closes its window as soon as it
 * appears, so the call returns. An Application.Idle handler is registered before Main starts. When
 * the message loop inside Main first goes idle with a visible form holding an
 * UltraTreePropertyGrid, the handler records that grid and closes the form. The test then checks
 * what the grid was showing and that closing the form disposed it.
 */
using System;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Xunit;

namespace Infragistics.Win.UltraWinTree.Samples.Tests
{
    public class ProgramTests
    {
        [Fact]
        public void Main_ShowsThePropertiesOfATree_AndEndsWhenTheFormCloses()
        {
            UltraTreePropertyGrid shown = null;
            EventHandler closeWhenShown = null;
            // The delegate is declared first and assigned here so that the lambda can refer to
            // itself when it unsubscribes.
            closeWhenShown = (s, e) =>
            {
                Form form = Application.OpenForms.Cast<Form>().FirstOrDefault(f => f.Controls.OfType<UltraTreePropertyGrid>().Any());
                if (form != null && form.Visible)
                {
                    // Unsubscribing before closing means later idle events, raised while the form
                    // is shutting down, do nothing further.
                    Application.Idle -= closeWhenShown;
                    shown = form.Controls.OfType<UltraTreePropertyGrid>().Single();
                    form.Close();
                }
            };
            Application.Idle += closeWhenShown;

            // Program is found by name in the assembly of the grid because it is not public; Main
            // is static and non-public, so both binding flags are needed.
            Type program = typeof(UltraTreePropertyGrid).Assembly.GetType("Infragistics.Win.UltraWinTree.Samples.Program");
            // This call blocks until the form closes. If the Idle handler never finds the grid,
            // the test hangs here instead of failing.
            program.GetMethod("Main", BindingFlags.Static | BindingFlags.NonPublic).Invoke(null, null);

            Assert.IsType<UltraTree>(shown.SelectedObject);
            Assert.True(shown.IsDisposed);
        }
    }
}
