/*
 * Runs the DisablingDeleteRowConfirmation program's non-public Main through reflection and closes
 * its form from an Idle handler. It also reads the samples-browser strings and image from the
 * assembly's embedded resources, loaded by name.
 */
using System;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Extension;
using Xunit;

namespace DisablingDeleteRowConfirmation.Tests
{
    public class ProgramTests
    {
        [Fact]
        public void Main_ShowsTheSampleForm_AndEndsWhenItCloses()
        {
            SampleForm shown = null;
            EventHandler closeWhenShown = null;
            // Idle can fire before the form is shown, so the handler waits for a visible
            // SampleForm. It then unhooks itself before closing it, so it acts once.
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

            Type program = Assembly.Load("DisablingDeleteRowConfirmation").GetType("DisablingDeleteRowConfirmation.Program");
            // The test expects this call to return only after the form closes, so the asserts
            // below see the form that was shown, now disposed.
            program.GetMethod("Main", BindingFlags.Static | BindingFlags.NonPublic).Invoke(null, null);

            Assert.NotNull(shown);
            Assert.True(shown.IsDisposed);
        }

        [Fact]
        public void SamplesBrowserResources_NameTheSampleForTheBrowser()
        {
            // The base name is the resource's full manifest name; Large100 is only checked to
            // exist.
            var resources = new System.Resources.ResourceManager("DisablingDeleteRowConfirmation.Resources.SamplesBrowser.SamplesBrowser",
                Assembly.Load("DisablingDeleteRowConfirmation"));
            Assert.Equal("Disabling DeleteRow Confirmation", resources.GetString("SampleName"));
            Assert.Equal("WinGrid", resources.GetString("Controls"));
            Assert.NotNull(resources.GetObject("Large100"));
        }
    }
}
