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
            return (UltraOptionSet)form.Controls.Find(name, true).Single();
        }

        [Fact]
        public void Load_FillsTheCodeOptionSets_WithItemsAndAppearances()
        {
            // Form1_Load reads images/BlueSquare.bmp two folders above the running exe; under the
            // test runner that is the runner's package folder, so the test puts one there if none is.
            string images = Path.Combine(new DirectoryInfo(Application.ExecutablePath).Parent.Parent.Parent.FullName, "images");
            string bmp = Path.Combine(images, "BlueSquare.bmp");
            bool made = !File.Exists(bmp);
            if (made)
            {
                Directory.CreateDirectory(images);
                using (var b = new Bitmap(4, 4)) b.Save(bmp, System.Drawing.Imaging.ImageFormat.Bmp);
            }
            var form = new Form1();
            try
            {
                form.Show();

                UltraOptionSet set4 = OptionSet(form, "ultraOptionSet4");
                Assert.Equal(new[] { "Item 1", "Item 2", "Item 3", "Item 4", "Item 5", "Item 6", "Item 7" },
                    set4.Items.Select(i => i.DisplayText));
                var app = (Infragistics.Win.Appearance)set4.Appearance;
                Assert.Equal(GradientStyle.Elliptical, app.BackGradientStyle);

                UltraOptionSet set5 = OptionSet(form, "ultraOptionSet5");
                Assert.Equal(new[] { "Select me", "Pick me", "This one", "Last" }, set5.Items.Select(i => i.DisplayText));
                Assert.Same(app, set5.Items[0].Appearance);
                Assert.Same(set5.Items[1].Appearance, set5.Items[2].Appearance);
                Assert.IsAssignableFrom<Image>(set5.Items[3].Appearance.Image);
                Assert.Equal(GradientStyle.ForwardDiagonal, ((Infragistics.Win.Appearance)set5.Appearance).BackGradientStyle);
            }
            finally
            {
                form.Close();
                if (made)
                {
                    File.Delete(bmp);
                    if (!Directory.EnumerateFileSystemEntries(images).Any()) Directory.Delete(images);
                }
            }
        }
    }
}
