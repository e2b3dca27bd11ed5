/*
 * Drives the sample form through xUnit. Each test gets a freshly shown form, with the working
 * directory moved to the test assembly's folder, and Dispose closes the form and restores the old
 * directory. Tests find controls by name across nested containers and click buttons. PumpUntil
 * runs the message loop so the form's image animations advance before the tests check the grid's
 * alpha level and the animation manager's suspended state. DarkPixels counts dark samples in a
 * rendering of the grid to tell shown rows from hidden ones.
 */
using System;
using System.Diagnostics;
using System.Drawing;
using System.IO;
using System.Linq;
using System.Windows.Forms;
using Infragistics.Samples;
using Infragistics.Win;
using Infragistics.Win.UltraWinGrid;
using Infragistics.Win.UltraWinTabControl;
using Xunit;

namespace InfragisticsSamples002.Tests
{
    /// <summary>The form reads ..\Data\CountryData.xml from the working directory, so the tests run beside their assembly.</summary>
    public class SampleFormTests : IDisposable
    {
        /// <summary>
        /// A field initializer runs before the constructor body changes the directory, so this
        /// holds the directory in effect beforehand, and Dispose puts it back for later tests in
        /// the same process.
        /// </summary>
        private readonly string oldDirectory = Environment.CurrentDirectory;
        private readonly SampleForm form;

        public SampleFormTests()
        {
            // This is set before the form is created and shown, so the form's relative data path
            // resolves beside the test assembly rather than wherever the runner started.
            Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory;
            this.form = new SampleForm();
            // Showing the form raises its Load handler, which binds the data and sets up the
            // animated images that every test here relies on.
            this.form.Show();
        }

        public void Dispose()
        {
            this.form.Close();
            Environment.CurrentDirectory = this.oldDirectory;
        }

        private T Find<T>(string name) where T : Control
        {
            // Single throws when no control or several controls carry the name, and the cast
            // throws on a different type, so a renamed or retyped control fails the test here.
            return (T)this.form.Controls.Find(name, true).Single();
        }

        /// <summary>Lets the animation timers run until the condition holds (at most five seconds).</summary>
        private static void PumpUntil(Func<bool> condition)
        {
            Stopwatch watch = Stopwatch.StartNew();
            // The condition is tested before any pumping, so one that already holds returns at
            // once; otherwise the loop stops when it holds or after 5000 ms.
            while (!condition() && watch.ElapsedMilliseconds < 5000)
            {
                // DoEvents handles pending messages, including the timer ticks that advance the
                // animations; the short sleep keeps the wait from spinning at full speed.
                Application.DoEvents();
                System.Threading.Thread.Sleep(5);
            }
            // The condition is checked again so that a timeout shows up as a failed assertion
            // instead of a silent return.
            Assert.True(condition());
        }

        [Fact]
        public void Load_BindsTheCountriesAndShowsTheAnimatedImages()
        {
            UltraGrid grid = this.Find<UltraGrid>("ultraGrid1");

            // The bound data file yields 22 country rows.
            Assert.Equal(22, grid.Rows.Count);
            // The background logo has 40 frames along the time dimension, so it is a multi-frame
            // animated image.
            Assert.Equal(40, grid.DisplayLayout.Appearance.ImageBackground.GetFrameCount(System.Drawing.Imaging.FrameDimension.Time));
            // At load the layout's alpha is 1, nearly transparent, and the fade raises it from
            // there.
            Assert.Equal(1, grid.DisplayLayout.Appearance.AlphaLevel);
            Assert.NotNull(this.Find<UltraTabStripControl>("ultraTabStripControl1").Appearance.Image);
        }

        [Fact]
        public void SuspendAndResume_ToggleTheLoadingAnimationAndTheButtons()
        {
            Button suspend = this.Find<Button>("btnSuspend");
            Button resume = this.Find<Button>("btnResume");
            // The image is captured before the clicks, so the manager is asked about the same
            // image object both times.
            var loading = (Image)this.Find<UltraTabStripControl>("ultraTabStripControl1").Appearance.Image;
            Assert.True(suspend.Enabled);
            Assert.False(resume.Enabled);

            // PerformClick raises Click synchronously, so the suspended state and the button
            // states can be checked right away.
            suspend.PerformClick();
            Assert.True(AnimatedImageManager.IsImageAnimationSuspended(loading));
            Assert.False(suspend.Enabled);
            Assert.True(resume.Enabled);

            resume.PerformClick();
            Assert.False(AnimatedImageManager.IsImageAnimationSuspended(loading));
            Assert.True(suspend.Enabled);
            Assert.False(resume.Enabled);
        }

        [Fact]
        public void LogoFrames_FadeTheGridIn_AndRestartHidesAndPlaysThemAgain()
        {
            Infragistics.Win.Appearance layoutAppearance = this.Find<UltraGrid>("ultraGrid1").DisplayLayout.Appearance;
            Image logo = layoutAppearance.ImageBackground;

            // The fade ends on the logo's last frame: the grid is opaque and the logo stops.
            PumpUntil(() => AnimatedImageManager.IsImageAnimationSuspended(logo));
            // 255 is fully opaque, the value the fade ends on.
            Assert.Equal(255, layoutAppearance.AlphaLevel);

            // The restart button sets the alpha back and resumes the logo, which the next three
            // assertions check immediately.
            this.Find<Button>("btnGridAnimation").PerformClick();
            Assert.False(AnimatedImageManager.IsImageAnimationSuspended(logo));
            Assert.Equal(1, layoutAppearance.AlphaLevel);
            Assert.Equal(Alpha.Opaque, layoutAppearance.ImageBackgroundAlpha);

            PumpUntil(() => AnimatedImageManager.IsImageAnimationSuspended(logo));
            Assert.Equal(255, layoutAppearance.AlphaLevel);
        }
        /// <summary>The grid's dark (text) pixels as drawn.</summary>
        private static int DarkPixels(UltraGrid grid)
        {
            // The bitmap matches the grid's size, and DrawToBitmap renders the grid into it
            // without needing it on screen.
            using (Bitmap bitmap = new Bitmap(grid.Width, grid.Height))
            {
                grid.DrawToBitmap(bitmap, new Rectangle(Point.Empty, grid.Size));
                int dark = 0;
                // Every second pixel in each direction is sampled, a quarter of them, and only
                // those with brightness under 0.3 count. For example, a 400x300 grid gives 200x150
                // = 30000 samples.
                for (int x = 0; x < bitmap.Width; x += 2)
                    for (int y = 0; y < bitmap.Height; y += 2)
                        if (bitmap.GetPixel(x, y).GetBrightness() < 0.3f)
                            dark++;
                return dark;
            }
        }

        [Fact]
        public void RestartGridAnimation_HidesTheRowsUntilTheyFadeIn()
        {
            UltraGrid grid = this.Find<UltraGrid>("ultraGrid1");
            // The test waits for the fade to finish, so the baseline is taken with the rows fully
            // drawn.
            PumpUntil(() => AnimatedImageManager.IsImageAnimationSuspended(grid.DisplayLayout.Appearance.ImageBackground));
            int shown = DarkPixels(grid);

            this.Find<Button>("btnGridAnimation").PerformClick();
            // Right after the restart the alpha is back at 1, so the rows barely show. The count
            // must fall below a tenth of the baseline (integer division): 2000 dark samples would
            // have to drop under 200.
            Assert.True(DarkPixels(grid) < shown / 10);
        }
    }
}
