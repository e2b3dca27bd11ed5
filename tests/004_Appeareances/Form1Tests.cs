/*
 * Tests the option sets on Form1. One test checks the items and the Appearance objects that the
 * load code builds and shares between sets and items. The other renders sets to bitmaps and
 * compares the average colours of strips with their gradients. Every test runs through WithForm,
 * which first puts a placeholder bitmap where Form1_Load looks for one, shows the form, runs the
 * test, then closes the form and removes only what it created.
 */
using System.Drawing;
using System.IO;
using System.Linq;
using System.Windows.Forms;
using Infragistics.Win;
using Infragistics.Win.UltraWinEditors;
using Xunit;

namespace Appeareances.Tests
{
    public class Form1Tests
    {
        private static UltraOptionSet OptionSet(Form form, string name)
        {
            // Single fails the test when the name matches no control or several controls.
            return (UltraOptionSet)form.Controls.Find(name, true).Single();
        }

        [Fact]
        public void Load_FillsTheCodeOptionSets_WithItemsAndAppearances()
        {
            WithForm(form =>
            {
                UltraOptionSet set4 = OptionSet(form, "ultraOptionSet4");
                // The item texts are compared as a sequence, so both their order and their count
                // matter.
                Assert.Equal(new[] { "Item 1", "Item 2", "Item 3", "Item 4", "Item 5", "Item 6", "Item 7" },
                    set4.Items.Select(i => i.DisplayText));
                var app = (Infragistics.Win.Appearance)set4.Appearance;
                Assert.Equal(GradientStyle.Elliptical, app.BackGradientStyle);

                UltraOptionSet set5 = OptionSet(form, "ultraOptionSet5");
                Assert.Equal(new[] { "Select me", "Pick me", "This one", "Last" }, set5.Items.Select(i => i.DisplayText));
                // Assert.Same checks for the same instance: the set's appearance object is reused
                // by the other set's first item, so a change to it shows in both.
                Assert.Same(app, set5.Items[0].Appearance);
                Assert.Same(set5.Items[1].Appearance, set5.Items[2].Appearance);
                // The last item's image comes from the bitmap file that the load code reads.
                Assert.IsAssignableFrom<Image>(set5.Items[3].Appearance.Image);
                Assert.Equal(GradientStyle.ForwardDiagonal, ((Infragistics.Win.Appearance)set5.Appearance).BackGradientStyle);
            });
        }

        /// <summary>The average colour of the strip of rows of the set as it paints itself, right of its items' text.</summary>
        private static Color Strip(Control set, int top, int bottom)
        {
            using (var bitmap = new Bitmap(set.Width, set.Height))
            {
                set.DrawToBitmap(bitmap, new Rectangle(Point.Empty, set.Size));
                int r = 0, g = 0, b = 0, n = 0;
                // Columns run from two thirds of the width to 4 pixels short of the right edge,
                // missing the item text and the border, and rows run from top to bottom, with
                // bottom exclusive. For example, at a width of 150 with rows 3 to 9, that is 46
                // columns by 7 rows, so n is 322.
                for (int x = set.Width * 2 / 3; x < set.Width - 4; x++)
                    for (int y = top; y < bottom; y++, n++)
                    {
                        Color c = bitmap.GetPixel(x, y);
                        r += c.R; g += c.G; b += c.B;
                    }
                // Each channel is averaged with integer division. A strip with no pixels leaves n
                // at zero, and the division then throws.
                return Color.FromArgb(r / n, g / n, b / n);
            }
        }

        [Fact]
        public void OptionSets_ShowTheirOwnAndTheirItemsAppearances()
        {
            WithForm(form =>
            {
                // The first set's yellow to red gradient runs top to bottom.
                UltraOptionSet set1 = OptionSet(form, "ultraOptionSet1");
                // Thin strips just inside the top and bottom edges sample the two ends of the
                // vertical gradient.
                Color top = Strip(set1, 3, 10), bottom = Strip(set1, set1.Height - 10, set1.Height - 3);
                // The thresholds are loose so that small rendering differences pass, and the
                // colour text is the failure message.
                Assert.True(top.R > 200 && top.G > 180 && top.B < 100, top.ToString());
                Assert.True(bottom.R > 200 && bottom.G < 100, bottom.ToString());
                // The third set's first item runs yellow to blue across its line; below the items the set is white.
                UltraOptionSet set3 = OptionSet(form, "ultraOptionSet3");
                Color item = Strip(set3, 5, 10), below = Strip(set3, set3.Height - 10, set3.Height - 4);
                Assert.True(item.B > 150 && item.R < 150, item.ToString());
                Assert.True(below.R > 240 && below.G > 240 && below.B > 240, below.ToString());
            });
        }

        private static void WithForm(System.Action<Form1> test)
        {
            // Form1_Load reads images/BlueSquare.bmp two folders above the running exe; under the
            // test runner that is the runner's package folder, so the test puts one there if none is.
            string images = Path.Combine(new DirectoryInfo(Application.ExecutablePath).Parent.Parent.Parent.FullName, "images");
            string bmp = Path.Combine(images, "BlueSquare.bmp");
            // This records whether the test creates the file, so cleanup never deletes a bitmap
            // that was already there.
            bool made = !File.Exists(bmp);
            if (made)
            {
                Directory.CreateDirectory(images);
                // A blank 4x4 bitmap is enough for the load code to open.
                using (var b = new Bitmap(4, 4)) b.Save(bmp, System.Drawing.Imaging.ImageFormat.Bmp);
            }
            var form = new Form1();
            try
            {
                form.Show();
                test(form);
            }
            finally
            {
                form.Close();
                if (made)
                {
                    File.Delete(bmp);
                    // The folder is removed only when it is left empty, so it is kept if something
                    // else put entries there.
                    if (!Directory.EnumerateFileSystemEntries(images).Any()) Directory.Delete(images);
                }
            }
        }
    }
}
