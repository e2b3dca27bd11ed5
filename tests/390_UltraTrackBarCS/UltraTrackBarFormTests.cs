/*
 * Tests the track bar sample. Two size track bars set a rectangle drawn in pictureBox1, the hue,
 * saturation and brightness track bars set its colour, and a scale track bar snaps its value.
 * Input is simulated by invoking the track bar's protected key and mouse handlers through
 * reflection. Colours are read back by rendering the picture box or a track bar into a bitmap. The
 * last test uses ColorTrackBarDrawFilter directly to check its value-to-colour mapping and its hue
 * validation.
 */
using System;
using System.Drawing;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.UltraWinEditors;
using UltraTrackBar_CS;
using Xunit;

public class UltraTrackBarFormTests
{
    /// <summary>
    /// Single throws when the name is missing or duplicated.
    /// </summary>
    static T F<T>(Form form, string name) where T : Control
    {
        return (T)form.Controls.Find(name, true).Single();
    }

    // A step of the keyboard (as the increment and decrement buttons step), as the user does it.
    static void PressKey(UltraTrackBar trackBar, Keys key)
    {
        Invoke(trackBar, "OnKeyDown", new KeyEventArgs(key));
    }

    // A move by the mouse: the value jumps, then the track bar reports the scroll.
    static void MoveWithMouse(UltraTrackBar trackBar, int newValue)
    {
        Invoke(trackBar, "OnMouseDown", new MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0));
        // Value is set directly between mouse down and up instead of simulating a drag. OnScroll
        // then lets the form react as it does to a mouse move, which is where the snap near 100
        // shows up in the tests.
        trackBar.Value = newValue;
        Invoke(trackBar, "OnScroll", EventArgs.Empty);
        Invoke(trackBar, "OnMouseUp", new MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0));
    }

    // The left button pressed, moved or released at a point of the track bar.
    static void Mouse(UltraTrackBar trackBar, string method, int x, int y)
    {
        Invoke(trackBar, method, new MouseEventArgs(MouseButtons.Left, 1, x, y, 0));
    }

    static void Invoke(object target, string method, object arg)
    {
        typeof(UltraTrackBar).GetMethod(method, BindingFlags.Instance | BindingFlags.NonPublic).Invoke(target, new[] { arg });
    }

    static Color CenterColor(UltraTrackBarForm form)
    {
        var pb = F<PictureBox>(form, "pictureBox1");
        using (var bitmap = new Bitmap(pb.Width, pb.Height))
        {
            pb.DrawToBitmap(bitmap, new Rectangle(Point.Empty, bitmap.Size));
            // Between two lines of the 10-pixel checkering.
            return bitmap.GetPixel(pb.Width / 2 + 5, pb.Height / 2 + 5);
        }
    }

    [Fact]
    public void Load_ShowsTheWholeRectangleAndItsStartingColour()
    {
        using (var form = new UltraTrackBarForm())
        {
            form.Show();
            var pb = F<PictureBox>(form, "pictureBox1");
            Assert.Equal("Rectangle Width = " + pb.Width, F<Control>(form, "lblRectWidth").Text);
            Assert.Equal("Rectangle Height = " + pb.Height, F<Control>(form, "lblRectHeight").Text);
            Assert.Equal("Scale = 100%", F<Control>(form, "lblScale").Text);
            Assert.Equal("Hue = 0", F<Control>(form, "lblHue").Text);
            var c = CenterColor(form);
            // Hue 0 at the starting settings gives pure red; the loose bounds allow for small
            // rounding.
            Assert.True(c.R > 250 && c.G < 5 && c.B < 5, c.ToString());
        }
    }

    [Fact]
    public void SizeTrackBars_SetWidth_AndHeightTheInvertedWay()
    {
        using (var form = new UltraTrackBarForm())
        {
            form.Show();
            F<UltraTrackBar>(form, "utbRectWidth").Value = 120;
            F<UltraTrackBar>(form, "utbRectHeight").Value = 50;
            Assert.Equal("Rectangle Width = 120", F<Control>(form, "lblRectWidth").Text);
            // Height runs inverted: the label shows the picture box height minus the track value,
            // so a value of 50 on a 200-pixel box reads 150.
            Assert.Equal("Rectangle Height = " + (F<PictureBox>(form, "pictureBox1").Height - 50), F<Control>(form, "lblRectHeight").Text);
        }
    }

    [Fact]
    public void ColourTrackBars_SetTheRectanglesColour()
    {
        using (var form = new UltraTrackBarForm())
        {
            form.Show();
            F<UltraTrackBar>(form, "utbHue").Value = 120;
            var c = CenterColor(form);
            // Hue 120 gives pure green. With saturation then set to 0, all three channels are
            // equal, which is a gray.
            Assert.True(c.G > 250 && c.R < 5 && c.B < 5, c.ToString());
            F<UltraTrackBar>(form, "utbSaturation").Value = 0;
            c = CenterColor(form);
            Assert.True(c.R == c.G && c.G == c.B, c.ToString());
            Assert.Equal("Saturation = 0", F<Control>(form, "lblSaturation").Text);
        }
    }

    [Fact]
    public void ScaleSteps_SnapToTens()
    {
        using (var form = new UltraTrackBarForm())
        {
            form.Show();
            var scale = F<UltraTrackBar>(form, "utbScale");
            scale.Value = 123;
            PressKey(scale, Keys.Right);
            // A keyboard step moves by 10 and then lands on a multiple of ten in the direction of
            // travel. Right from 123 gives 140, Right from 140 gives 150, and Left from 123 gives
            // 110.
            Assert.Equal(140, scale.Value);
            PressKey(scale, Keys.Right);
            Assert.Equal(150, scale.Value);
            scale.Value = 123;
            PressKey(scale, Keys.Left);
            Assert.Equal(110, scale.Value);
            Assert.Equal("Scale = 110%", F<Control>(form, "lblScale").Text);
        }
    }

    [Fact]
    public void ScaleDraggedNearTheMidpoint_SnapsTo100_ButNotFurtherOut()
    {
        using (var form = new UltraTrackBarForm())
        {
            form.Show();
            var scale = F<UltraTrackBar>(form, "utbScale");
            scale.Value = 300;
            // Dropped at 92, the thumb is close enough to 100 to snap there, while 150 is far
            // enough to stay put. Only these two points are checked, not the width of the snap
            // band.
            MoveWithMouse(scale, 92);
            Assert.Equal(100, scale.Value);
            MoveWithMouse(scale, 150);
            Assert.Equal(150, scale.Value);
        }
    }

    [Fact]
    public void SizeButtons_GoToTheEnds_AndStepByOne()
    {
        using (var form = new UltraTrackBarForm())
        {
            form.Show();
            var width = F<UltraTrackBar>(form, "utbRectWidth");
            // The buttons sit on the track's line, above the tick marks: min and decrement at the
            // left end, increment and max at the right.
            int y = (width.Height - 6) / 2;
            // The clicks go first to the min button at x = 3 and then to the increment button near
            // the right end. The label is checked only after both clicks.
            foreach (int x in new[] { 3, width.Width - 25 })
            {
                Mouse(width, "OnMouseDown", x, y);
                Mouse(width, "OnMouseUp", x, y);
            }
            Assert.Equal("Rectangle Width = 1", F<Control>(form, "lblRectWidth").Text);
            // x = Width - 3 hits the max button at the far right, which jumps straight to
            // MaxValue.
            Mouse(width, "OnMouseDown", width.Width - 3, y);
            Mouse(width, "OnMouseUp", width.Width - 3, y);
            Assert.Equal("Rectangle Width = " + width.MaxValue, F<Control>(form, "lblRectWidth").Text);
        }
    }

    [Fact]
    public void HueThumb_DraggedToTheMiddle_GivesAMiddleHue()
    {
        using (var form = new UltraTrackBarForm())
        {
            form.Show();
            var hue = F<UltraTrackBar>(form, "utbHue");
            int y = (hue.Height - 6) / 2;
            // At hue 0 the thumb is at the track's left end.
            Mouse(hue, "OnMouseDown", 6, y);
            Mouse(hue, "OnMouseMove", hue.Width / 2, y);
            Mouse(hue, "OnMouseUp", hue.Width / 2, y);
            Assert.InRange(hue.Value, 170, 190);
            Assert.Equal("Hue = " + hue.Value, F<Control>(form, "lblHue").Text);
        }
    }

    [Fact]
    public void HueTrack_ShowsTheColourOfEachValue()
    {
        using (var form = new UltraTrackBarForm())
        {
            form.Show();
            var hue = F<UltraTrackBar>(form, "utbHue");
            using (var bitmap = new Bitmap(hue.Width, hue.Height))
            {
                hue.DrawToBitmap(bitmap, new Rectangle(Point.Empty, bitmap.Size));
                // A third along the track lies about hue 120: green.
                var c = bitmap.GetPixel(hue.Width / 3, (hue.Height - 6) / 2);
                Assert.True(c.G > 200 && c.R < 100 && c.B < 100, c.ToString());
            }
        }
    }

    [Fact]
    public void ColorDrawFilter_GivesTheColourOfAValue_AndRejectsABadHue()
    {
        using (var form = new UltraTrackBarForm())
        {
            // A filter for the brightness property with base hue 240, built on the form's
            // brightness track bar without showing the form.
            var filter = new ColorTrackBarDrawFilter(F<UltraTrackBar>(form, "utbBrightness"), ColorTrackBarDrawFilter.ColorProperty.Brightness, 240);
            // For this value the expected colour is a near-pure blue, matching base hue 240.
            Assert.Equal(Color.FromArgb(1, 1, 255).ToArgb(), filter.GetColorFromValue(128).ToArgb());
            // 360 is out of range for BaseHue and throws ArgumentOutOfRangeException, and the
            // refused set leaves the hue at 240.
            Assert.Throws<ArgumentOutOfRangeException>(() => filter.BaseHue = 360);
            Assert.Equal(240, filter.BaseHue);
        }
    }
}
