/*
 * Each test shows a TrackBarDemo form, moves its track bars by value or by simulated key and mouse
 * input, and checks the labels and the colour drawn at the centre of the picture box. PressKey and
 * ClickTrack go through Invoke, which reaches protected handlers by reflection; CenterColor
 * renders the picture box to a bitmap to read one pixel.
 */
using System;
using System.Drawing;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.UltraWinEditors;
using Xunit;

namespace TrackBarDemo.Tests
{
    public class TrackBarDemoTests
    {
        /// <summary>
        /// Searches all nested containers; Single throws when the name matches no control or
        /// several.
        /// </summary>
        private static T F<T>(Form form, string name) where T : Control
        {
            return (T)form.Controls.Find(name, true).Single();
        }

        // A step of the keyboard (as the increment and decrement buttons step), as the user does it.
        private static void PressKey(UltraTrackBar trackBar, Keys key)
        {
            Invoke(trackBar, "OnKeyDown", new KeyEventArgs(key));
        }

        // A click on the track: the value jumps, then the track bar reports the scroll.
        private static void ClickTrack(UltraTrackBar trackBar, int newValue)
        {
            Invoke(trackBar, "OnMouseDown", new MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0));
            trackBar.Value = newValue;
            Invoke(trackBar, "OnScroll", EventArgs.Empty);
            Invoke(trackBar, "OnMouseUp", new MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0));
        }

        private static void Invoke(object target, string method, object arg)
        {
            // Always passes one argument; an exception thrown inside the handler comes back
            // wrapped in a TargetInvocationException.
            typeof(UltraTrackBar).GetMethod(method, BindingFlags.Instance | BindingFlags.NonPublic).Invoke(target, new[] { arg });
        }

        /// <summary>
        /// Draws the picture box into a bitmap the size of the box and reads one pixel near its
        /// centre; the using block disposes the bitmap.
        /// </summary>
        private static Color CenterColor(Form form)
        {
            PictureBox box = F<PictureBox>(form, "pictureBox1");
            using (Bitmap bitmap = new Bitmap(box.Width, box.Height))
            {
                box.DrawToBitmap(bitmap, new Rectangle(Point.Empty, bitmap.Size));
                // Between two lines of the 10-pixel checkering.
                return bitmap.GetPixel(box.Width / 2 + 5, box.Height / 2 + 5);
            }
        }

        [Fact]
        public void Load_ShowsTheWholeRectangleAndItsStartingColour()
        {
            using (var form = new TrackBarDemo())
            {
                form.Show();
                // On load the rectangle's width and height labels match the picture box's size.
                Assert.Equal("Rectangle Width = " + F<PictureBox>(form, "pictureBox1").Width, F<Control>(form, "lblRectWidth").Text);
                Assert.Equal("Rectangle Height = " + F<PictureBox>(form, "pictureBox1").Height, F<Control>(form, "lblRectHeight").Text);
                Assert.Equal("Scale = 100%", F<Control>(form, "lblScale").Text);
                Assert.Equal("Hue = 0", F<Control>(form, "lblHue").Text);
                Color c = CenterColor(form);
                // Hue 0 draws red; each channel may be off by up to 5.
                Assert.True(c.R > 250 && c.G < 5 && c.B < 5, c.ToString());
            }
        }

        [Fact]
        public void SizeTrackBars_SetWidth_AndHeightTheInvertedWay()
        {
            using (var form = new TrackBarDemo())
            {
                form.Show();
                F<UltraTrackBar>(form, "utbRectWidth").Value = 120;
                F<UltraTrackBar>(form, "utbRectHeight").Value = 50;
                Assert.Equal("Rectangle Width = 120", F<Control>(form, "lblRectWidth").Text);
                // The height slider runs inverted: a value of 50 in a box 200 high gives a height
                // of 150.
                Assert.Equal("Rectangle Height = " + (F<PictureBox>(form, "pictureBox1").Height - 50), F<Control>(form, "lblRectHeight").Text);
            }
        }

        [Fact]
        public void ColourTrackBars_SetTheRectanglesColour()
        {
            using (var form = new TrackBarDemo())
            {
                form.Show();
                F<UltraTrackBar>(form, "utbHue").Value = 120;
                Color c = CenterColor(form);
                // Hue 120 draws green.
                Assert.True(c.G > 250 && c.R < 5 && c.B < 5, c.ToString());
                F<UltraTrackBar>(form, "utbSaturation").Value = 0;
                c = CenterColor(form);
                // Saturation 0 leaves equal red, green and blue, a grey.
                Assert.True(c.R == c.G && c.G == c.B, c.ToString());
                Assert.Equal("Saturation = 0", F<Control>(form, "lblSaturation").Text);
            }
        }

        [Fact]
        public void ScaleSteps_SnapToTens()
        {
            using (var form = new TrackBarDemo())
            {
                form.Show();
                UltraTrackBar scale = F<UltraTrackBar>(form, "utbScale");
                scale.Value = 123;
                // From 123 a step right gives 140 and a step left gives 110: 133 and 113 are
                // carried on to the next multiple of ten in the step's direction.
                PressKey(scale, Keys.Right);
                Assert.Equal(140, scale.Value);
                scale.Value = 123;
                PressKey(scale, Keys.Left);
                Assert.Equal(110, scale.Value);
                Assert.Equal("Scale = 110%", F<Control>(form, "lblScale").Text);
            }
        }

        [Fact]
        public void ScaleClickNearTheMidpoint_SnapsTo100_ButNotFurtherOut()
        {
            using (var form = new TrackBarDemo())
            {
                form.Show();
                UltraTrackBar scale = F<UltraTrackBar>(form, "utbScale");
                scale.Value = 300;
                // From 300, a click landing on 135 snaps to 100, while one landing on 150 keeps
                // its value, so the snap reaches 135 but not 150.
                ClickTrack(scale, 135);
                Assert.Equal(100, scale.Value);
                ClickTrack(scale, 150);
                Assert.Equal(150, scale.Value);
            }
        }
    }
}
