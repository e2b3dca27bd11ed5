using System.Drawing;
using System.IO;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.UltraWinToolbars;
using Xunit;

namespace LivePreview_CS.Tests
{
    public class Form1Tests
    {
        private const BindingFlags Instance = BindingFlags.Instance | BindingFlags.NonPublic;

        // The form reads igMenu.png and exit.png from the folder above the running exe; under the
        // test runner that is the runner's package folder, so blank images are put there if none are.
        static Form1Tests()
        {
            string folder = Path.GetDirectoryName(Path.GetDirectoryName(Application.ExecutablePath));
            foreach (string name in new[] { "igMenu.png", "exit.png" })
            {
                string path = Path.Combine(folder, name);
                if (!File.Exists(path))
                    using (Bitmap image = new Bitmap(16, 16))
                        image.Save(path, System.Drawing.Imaging.ImageFormat.Png);
            }
        }

        private static T Field<T>(Form1 form, string name)
        {
            return (T)typeof(Form1).GetField(name, Instance).GetValue(form);
        }

        private static void GalleryAction(Form1 form, string action, string galleryKey, string itemKey)
        {
            UltraToolbarsManager manager = Field<UltraToolbarsManager>(form, "ultraToolbarsManager1");
            PopupGalleryTool gallery = (PopupGalleryTool)manager.Tools[galleryKey];
            typeof(UltraToolbarsManager).GetMethod(action, Instance).Invoke(manager, new object[] { gallery, gallery.Items[itemKey] });
        }

        [Fact]
        public void HoveringAnItem_PreviewsIt_AndAClickAppliesItAndSelectsIt()
        {
            Form1 form = new Form1();
            try
            {
                form.Show();
                RichTextBox text = Field<RichTextBox>(form, "richTextBox1");
                text.Select(0, 6);
                GalleryAction(form, "ActivateGalleryItem", "FontSize", "20");
                Assert.Equal(20f, text.SelectionFont.Size);

                GalleryAction(form, "ClickGalleryItem", "FontSize", "12");
                Assert.Equal(12f, text.SelectionFont.Size);
                PopupGalleryTool sizes = (PopupGalleryTool)Field<UltraToolbarsManager>(form, "ultraToolbarsManager1").Tools["FontSize"];
                Assert.Equal("12", sizes.SelectedItemKey);
                Assert.Equal(39, sizes.Items.Count);

                GalleryAction(form, "ClickGalleryItem", "FontColor", "Red");
                Assert.Equal(Color.Red, text.SelectionColor);
            }
            finally
            {
                form.Close();
            }
        }

        [Fact]
        public void ExitTool_ClosesTheForm()
        {
            Form1 form = new Form1();
            form.Show();
            UltraToolbarsManager manager = Field<UltraToolbarsManager>(form, "ultraToolbarsManager1");
            typeof(UltraToolbarsManager).GetMethod("ClickTool", Instance).Invoke(manager, new object[] { manager.Tools["Exit"] });
            Assert.True(form.IsDisposed);
        }
    }
}
