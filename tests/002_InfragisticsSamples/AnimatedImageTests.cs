/*
 * Shows the sample form, moves the tab strip's image to a later frame and draws the strip into a
 * bitmap to look for pixels that differ from the background where the image is drawn.
 */
using System;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using Infragistics.Samples;
using Infragistics.Win.UltraWinTabControl;
using Xunit;

namespace InfragisticsSamples002.Tests
{
    /// <summary>The loading indicator's frames (8-bit indexed GIF frames) are drawn on the tabs.</summary>
    public class AnimatedImageTests
    {
        [Fact]
        public void TheTabsShowTheLoadingIndicatorsFrames()
        {
            string oldDirectory = Environment.CurrentDirectory;
            // The form is built with the test binaries' folder as current directory, so relative
            // paths it opens resolve there; the old directory comes back in finally.
            Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory;
            SampleForm form = new SampleForm();
            try
            {
                form.Show();
                UltraTabStripControl tabs = (UltraTabStripControl)form.Controls.Find("ultraTabStripControl1", true).Single();
                // A later frame than the first, as the animation shows it.
                ((Image)tabs.Appearance.Image).SelectActiveFrame(System.Drawing.Imaging.FrameDimension.Time, 3);
                using (Bitmap shot = new Bitmap(tabs.Width, tabs.Height))
                {
                    tabs.DrawToBitmap(shot, new Rectangle(Point.Empty, shot.Size));
                    Color back = shot.GetPixel(2, shot.Height / 2);
                    // Passes when any pixel in columns 6 to 17 and rows 5 to 14 differs from the
                    // background sampled at column 2, half way down.
                    Assert.Contains(Enumerable.Range(6, 12), x => Enumerable.Range(5, 10).Any(y => shot.GetPixel(x, y) != back));
                }
            }
            finally
            {
                form.Close();
                Environment.CurrentDirectory = oldDirectory;
            }
        }
    }
}
