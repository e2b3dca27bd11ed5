/*
 * Exercises the live-preview ribbon sample by calling the toolbars manager's non-public gallery
 * and tool handlers through reflection and by opening the galleries' drop-downs directly.
 * Activating a font-size item changes the selected text's font at once, and clicking an item
 * applies it and records it as the selected item. The colour gallery's drop-down holds one label
 * tile per gallery item, and clicking a tile colours the selection and closes the drop-down.
 * Further tests check that a fresh colour drop-down still opens in full after the ribbon rebuilds
 * on a size pick, that key tips fed to the ribbon's message filter open the size gallery, and that
 * the Exit tool disposes the form.
 */
using System.Drawing;
using System.Linq;
using System.IO;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.UltraWinToolbars;
using Xunit;

namespace LivePreview_CS.Tests
{
    public class Form1Tests
    {
        /// <summary>
        /// Non-public instance members only; the field, handler, ShownItem and OnClick lookups all
        /// use it, so a member that became public would no longer be found.
        /// </summary>
        private const BindingFlags Instance = BindingFlags.Instance | BindingFlags.NonPublic;

        // The form reads igMenu.png and exit.png from the folder above the running exe; under the
        // test runner that is the runner's package folder, so blank images are put there if none are.
        static Form1Tests()
        {
            // The two GetDirectoryName calls step from the exe's full path to its folder and then
            // to that folder's parent.
            string folder = Path.GetDirectoryName(Path.GetDirectoryName(Application.ExecutablePath));
            foreach (string name in new[] { "igMenu.png", "exit.png" })
            {
                string path = Path.Combine(folder, name);
                // Images that already exist are left alone, so blank ones are only written where
                // none are present.
                if (!File.Exists(path))
                    using (Bitmap image = new Bitmap(16, 16))
                        image.Save(path, System.Drawing.Imaging.ImageFormat.Png);
            }
        }

        private static T Field<T>(Form1 form, string name)
        {
            // Looks the field up on Form1 itself rather than on the runtime type; a wrong name
            // gives a null FieldInfo and a NullReferenceException.
            return (T)typeof(Form1).GetField(name, Instance).GetValue(form);
        }

        private static void GalleryAction(Form1 form, string action, string galleryKey, string itemKey)
        {
            UltraToolbarsManager manager = Field<UltraToolbarsManager>(form, "ultraToolbarsManager1");
            PopupGalleryTool gallery = (PopupGalleryTool)manager.Tools[galleryKey];
            // Invokes the manager's non-public handler named by action, passing the gallery and
            // its item with the given key as the two arguments.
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
                // Activation stands in for hovering, so the new size must reach the selection's
                // font before anything is clicked.
                GalleryAction(form, "ActivateGalleryItem", "FontSize", "20");
                Assert.Equal(20f, text.SelectionFont.Size);

                // The click replaces the previewed 20 with 12, so the size seen afterwards is the
                // applied one and not a leftover preview.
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
        public void ColorGallery_DropsDownColorTiles_AndAClickedTileColorsTheSelection()
        {
            Form1 form = new Form1();
            try
            {
                form.Show();
                RichTextBox text = Field<RichTextBox>(form, "richTextBox1");
                text.Select(0, 6);
                Application.DoEvents();
                PopupGalleryTool colors = (PopupGalleryTool)Field<UltraToolbarsManager>(form, "ultraToolbarsManager1").Tools["FontColor"];
                // ShownItem is the gallery's non-public strip item; its drop-down is opened
                // directly instead of through a mouse click.
                ToolStripDropDownItem button = (ToolStripDropDownItem)colors.GetType().GetProperty("ShownItem", Instance).GetValue(colors);
                button.ShowDropDown();
                // The first drop-down item hosts a control whose children are the colour tiles;
                // Cast throws if any child is not a Label.
                Label[] tiles = System.Linq.Enumerable.ToArray(System.Linq.Enumerable.Cast<Label>(((ToolStripControlHost)button.DropDownItems[0]).Control.Controls));
                Assert.Equal(colors.Items.Count, tiles.Length);
                // Tiles are matched to gallery items by position, so the Blue tile is taken at the
                // index of the item keyed Blue.
                Label blue = tiles[System.Linq.Enumerable.ToList(colors.Items).FindIndex(i => i.Key == "Blue")];
                Assert.Equal(Color.Blue, blue.BackColor);
                // OnClick is protected on Control, so it is invoked by reflection to raise the
                // tile's Click handlers.
                typeof(Control).GetMethod("OnClick", Instance).Invoke(blue, new object[] { System.EventArgs.Empty });
                Assert.False(button.DropDown.Visible);
                Assert.Equal(Color.Blue, text.SelectionColor);
            }
            finally
            {
                form.Close();
            }
        }

        [Fact]
        public void PickingASize_ThenFontColor_DropsTheColorsDown()
        {
            Form1 form = new Form1();
            try
            {
                form.Show();
                Field<RichTextBox>(form, "richTextBox1").Select(0, 6);
                Application.DoEvents();
                UltraToolbarsManager manager = Field<UltraToolbarsManager>(form, "ultraToolbarsManager1");
                // Reads ShownItem again on every call, so after the ribbon rebuilds, the item
                // currently shown is returned rather than an old one.
                System.Func<string, ToolStripDropDownItem> shown = key => (ToolStripDropDownItem)manager.Tools[key].GetType().GetProperty("ShownItem", Instance).GetValue(manager.Tools[key]);
                ToolStripDropDownItem sizes = shown("FontSize");
                sizes.ShowDropDown();
                // In the size gallery the tiles sit in the last drop-down item, and the 12 tile is
                // found by its text; Single fails if that text is missing or repeated.
                Label twelve = ((ToolStripControlHost)sizes.DropDownItems.Cast<ToolStripItem>().Last()).Control.Controls.OfType<Label>().Single(l => l.Text == "12");
                typeof(Control).GetMethod("OnClick", Instance).Invoke(twelve, new object[] { System.EventArgs.Empty });
                // The new caption rebuilds the ribbon, disposing the old size button's drop-down.
                for (int i = 0; i < 5; i++)
                    Application.DoEvents();
                // This confirms that the rebuild really disposed the old drop-down, so the checks
                // below test the case the comments describe.
                Assert.True(sizes.DropDown.IsDisposed);
                // Mono sends a click first to the strip that last took the keys; it must not be that disposed drop-down.
                FieldInfo capture = typeof(Application).GetField("keyboard_capture", BindingFlags.Static | BindingFlags.NonPublic);
                // Where Application has no such static field, GetField returns null and the
                // capture check passes by default.
                Control captured = capture == null ? null : capture.GetValue(null) as Control;
                Assert.True(captured == null || !captured.IsDisposed);
                ToolStripDropDownItem colors = shown("FontColor");
                colors.ShowDropDown();
                Assert.True(colors.DropDown.Visible);
                // One tile per colour item shows that the new drop-down was built in full after
                // the rebuild.
                Assert.Equal(((PopupGalleryTool)manager.Tools["FontColor"]).Items.Count, ((ToolStripControlHost)colors.DropDownItems[0]).Control.Controls.Count);
                colors.DropDown.Close();
            }
            finally
            {
                form.Close();
            }
        }

        [Fact]
        public void KeyTips_AltThenTheTabsAndTheToolsKeys_DropTheFontSizeGalleryDown()
        {
            Form1 form = new Form1();
            try
            {
                form.Show();
                Application.DoEvents();
                // The ribbon is found by walking every nested control for a type named RibbonView,
                // then cast to IMessageFilter so messages can be fed straight to its filter
                // without a real keyboard.
                IMessageFilter ribbon = (IMessageFilter)All(form).Single(c => c.GetType().Name == "RibbonView");
                System.IntPtr target = Field<RichTextBox>(form, "richTextBox1").Handle;
                // Alt pressed and let go alone, then H (the Home tab's key tip) and S (the font size gallery's).
                foreach (Message message in new[] { Message.Create(target, 0x104, (System.IntPtr)Keys.Menu, System.IntPtr.Zero), Message.Create(target, 0x105, (System.IntPtr)Keys.Menu, System.IntPtr.Zero),
                    Message.Create(target, 0x100, (System.IntPtr)Keys.H, System.IntPtr.Zero), Message.Create(target, 0x100, (System.IntPtr)Keys.S, System.IntPtr.Zero) })
                {
                    // A copy is taken because a foreach variable cannot be passed by ref.
                    Message m = message;
                    ribbon.PreFilterMessage(ref m);
                }
                PopupGalleryTool sizes = (PopupGalleryTool)Field<UltraToolbarsManager>(form, "ultraToolbarsManager1").Tools["FontSize"];
                ToolStripDropDownItem button = (ToolStripDropDownItem)sizes.GetType().GetProperty("ShownItem", Instance).GetValue(sizes);
                // A visible drop-down shows that the key-tip sequence reached the size gallery.
                Assert.True(button.DropDown.Visible);
                button.DropDown.Close();
            }
            finally
            {
                form.Close();
            }
        }

        private static Control[] All(Control root)
        {
            // Depth first, with each control listed before its own descendants; the root itself is
            // not included.
            return root.Controls.Cast<Control>().SelectMany(c => new[] { c }.Concat(All(c))).ToArray();
        }

        [Fact]
        public void ExitTool_ClosesTheForm()
        {
            // There is no finally block here because the Exit tool is what closes the form;
            // IsDisposed shows the close went all the way to disposal.
            Form1 form = new Form1();
            form.Show();
            UltraToolbarsManager manager = Field<UltraToolbarsManager>(form, "ultraToolbarsManager1");
            // ClickTool takes only the tool, unlike the gallery handlers, which take the gallery
            // and an item.
            typeof(UltraToolbarsManager).GetMethod("ClickTool", Instance).Invoke(manager, new object[] { manager.Tools["Exit"] });
            Assert.True(form.IsDisposed);
        }
    }
}
