/*
 * Drives the file editor's white board through its real startup. frmMain is shown, it opens
 * exactly one frmWhiteBoard MDI child, and the tests then act on that board. Drawing is simulated
 * by calling the picture box's protected mouse handlers, and the results are read from the board's
 * private ImageBuffer bitmap. Toolbar tools are clicked through the MenuStrip items the toolbar
 * renders. Each test instance gets its own temporary PNG path, which Dispose deletes after closing
 * the main form.
 */
using System;
using System.Drawing;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.UltraWinToolbars;
using Xunit;

namespace File_Editor_CS.Tests
{
    // The editor as the program starts it: frmMain with its white board MDI child.
    public class frmWhiteBoardTests : IDisposable
    {
        private readonly frmMain main = new frmMain();
        private readonly frmWhiteBoard board;
        /// <summary>
        /// A new GUID per test instance keeps saved files from different tests apart.
        /// </summary>
        private readonly string file = Path.Combine(Path.GetTempPath(), "s4-040-" + Guid.NewGuid().ToString("N") + ".png");

        public frmWhiteBoardTests()
        {
            this.main.Show();
            Application.DoEvents();
            // The message pump lets frmMain open its child board. Single fails if the board is
            // missing or if more than one is open.
            this.board = this.main.MdiChildren.OfType<frmWhiteBoard>().Single();
        }

        public void Dispose()
        {
            this.main.Close();
            if (File.Exists(this.file))
                File.Delete(this.file);
        }

        private T Get<T>(string name)
        {
            return (T)typeof(frmWhiteBoard).GetField(name, BindingFlags.Instance | BindingFlags.NonPublic).GetValue(this.board);
        }

        private static void Raise(Control control, string method, EventArgs e)
        {
            // Looks up the protected On* overload whose single parameter is the exact event-args
            // type and calls it, as real input would. This runs the control's own event
            // subscribers.
            control.GetType().GetMethod(method, BindingFlags.Instance | BindingFlags.NonPublic, null, new[] { e.GetType() }, null).Invoke(control, new object[] { e });
        }

        private void Stroke(MouseButtons button, Point from, Point to)
        {
            // A stroke is one press, one move and one release. The move carries the button, so the
            // board treats it as a drag from one point to the other.
            PictureBox picture = this.board.PictureBox1;
            Raise(picture, "OnMouseDown", new MouseEventArgs(button, 1, from.X, from.Y, 0));
            Raise(picture, "OnMouseMove", new MouseEventArgs(button, 0, to.X, to.Y, 0));
            Raise(picture, "OnMouseUp", new MouseEventArgs(button, 1, to.X, to.Y, 0));
        }

        private Bitmap Buffer
        {
            get { return this.Get<Bitmap>("ImageBuffer"); }
        }

        /// <summary>Clicks the tool on the white board's toolbar, as the user does.</summary>
        private void ClickTool(string caption)
        {
            // Captions may carry '&' mnemonic marks, so "&Save" matches "Save".
            this.board.Controls.OfType<UltraToolbarsDockArea>().SelectMany(a => a.Controls.OfType<MenuStrip>())
                .SelectMany(s => s.Items.Cast<ToolStripItem>()).Single(i => i.Text.Replace("&", "") == caption).PerformClick();
        }

        [Fact]
        public void Start_OpensAWhiteBoardInTheEditor()
        {
            Assert.True(this.main.IsMdiContainer);
            Assert.Same(this.main, this.board.MdiParent);
            Assert.True(this.board.Visible);
            Assert.NotNull(this.Buffer);
        }

        [Fact]
        public void LeftDrag_DrawsInTheForeColor_RightDragInTheSecondaryColor()
        {
            this.Stroke(MouseButtons.Left, new Point(10, 20), new Point(60, 20));

            // Pixel (35,20) lies on the line from (10,20) to (60,20), while (35,40) lies off it
            // and stays white.
            Assert.Equal(Color.Black.ToArgb(), this.Buffer.GetPixel(35, 20).ToArgb());
            Assert.Equal(Color.White.ToArgb(), this.Buffer.GetPixel(35, 40).ToArgb());

            // Dragging over the same line with the right button paints it in the secondary colour,
            // which is white here.
            this.Stroke(MouseButtons.Right, new Point(10, 20), new Point(60, 20));

            Assert.Equal(Color.White.ToArgb(), this.Buffer.GetPixel(35, 20).ToArgb());
        }

        [Fact]
        public void MovingWithoutPressing_DrawsNothing()
        {
            Raise(this.board.PictureBox1, "OnMouseMove", new MouseEventArgs(MouseButtons.Left, 0, 30, 30, 0));

            Assert.Equal(Color.White.ToArgb(), this.Buffer.GetPixel(30, 30).ToArgb());
        }

        [Fact]
        public void PickingALineThickness_SetsTheToolAndDrawsThickerLines()
        {
            ListBox list = this.board.LineThicknessListBox;
            // Index 4 corresponds to thickness 5, and index 1 to thickness 2 in the Enter test, so
            // the thickness is the index plus one. The mouse-up on the list is what applies the
            // pick.
            list.SelectedIndex = 4;
            Raise(list, "OnMouseUp", new MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0));

            ToolBase tool = this.board.WhiteBoardUltraToolbarsManager.Tools["Line Thickness"];
            Assert.Equal("Line Thickness 5", tool.SharedProps.Caption);
            Assert.Equal(5, tool.SharedProps.Tag);
            // The new caption reaches the toolbar strip.
            Application.DoEvents();
            Assert.Contains("Line Thickness 5", this.board.Controls.OfType<UltraToolbarsDockArea>().SelectMany(d => d.Controls.OfType<MenuStrip>())
                .SelectMany(m => m.Items.Cast<ToolStripItem>()).Select(i => i.Text));

            this.Stroke(MouseButtons.Left, new Point(10, 50), new Point(80, 50));

            // With thickness 5 the line drawn at y = 50 also covers y = 52, two pixels below its
            // centre.
            Assert.Equal(Color.Black.ToArgb(), this.Buffer.GetPixel(40, 52).ToArgb());
        }

        [Fact]
        public void EnterInTheThicknessList_PicksTheThicknessToo()
        {
            ListBox list = this.board.LineThicknessListBox;
            list.SelectedIndex = 1;
            Raise(list, "OnKeyDown", new KeyEventArgs(Keys.Return));

            Assert.Equal(2, this.board.WhiteBoardUltraToolbarsManager.Tools["Line Thickness"].SharedProps.Tag);
        }

        [Fact]
        public void ThicknessListItems_AreDrawnAsLinesOfTheirThickness()
        {
            ListBox list = this.board.LineThicknessListBox;
            using (Bitmap bitmap = new Bitmap(100, 20))
            using (Graphics graphics = Graphics.FromImage(bitmap))
            {
                graphics.Clear(Color.White);
                // The item's bounds are 20 pixels high, so its middle is near y = 10.
                Raise(list, "OnDrawItem", new DrawItemEventArgs(graphics, list.Font, new Rectangle(0, 0, 100, 20), 3, DrawItemState.None, SystemColors.WindowText, Color.White));

                // Item 3 is a line 4 pixels wide across the middle.
                Assert.NotEqual(Color.White.ToArgb(), bitmap.GetPixel(50, 11).ToArgb());
                // A row well above the middle stays white, which shows the line is not drawn
                // across the whole item.
                Assert.Equal(Color.White.ToArgb(), bitmap.GetPixel(50, 3).ToArgb());
            }
        }

        [Fact]
        public void Clear_MakesTheBoardWhiteAgain()
        {
            this.Stroke(MouseButtons.Left, new Point(10, 20), new Point(60, 20));

            this.ClickTool("Clear");

            Assert.Equal(Color.White.ToArgb(), this.Buffer.GetPixel(35, 20).ToArgb());
        }

        [Fact]
        public void Save_WritesTheImage_AndListsTheFileInTheRecentFiles()
        {
            this.Stroke(MouseButtons.Left, new Point(10, 20), new Point(60, 20));
            // Marking the board as named and setting its text to the temporary path gives Save a
            // file to write without asking. The test then reads that same path back.
            this.board.HasFileName = true;
            this.board.Text = this.file;

            this.ClickTool("Save");

            using (Bitmap saved = new Bitmap(this.file))
                Assert.Equal(Color.Black.ToArgb(), saved.GetPixel(35, 20).ToArgb());
            ListTool mru = (ListTool)this.main.MainUltraToolbarsManager.Tools["MRUList"];
            // The recent-files list keys the entry by its full path and shows just the file name.
            Assert.Equal(Path.GetFileName(this.file), mru.ListToolItems[this.file].Text);

            this.ClickTool("Save");

            // Saving the same file again leaves one entry, not two.
            Assert.Equal(1, mru.ListToolItems.Count);
        }

        // Mono's X11 clipboard carries text only, so a copied bitmap does not come back here; Paste
        // then takes its own branch for a clipboard without a bitmap.
        [Fact]
        public void CopyThenPaste_WithoutABitmapOnTheClipboard_LeavesTheBoardAsItIs()
        {
            this.Stroke(MouseButtons.Left, new Point(10, 20), new Point(60, 20));
            // The bitmap reference is kept so the test can check that Paste did not swap in a new
            // buffer.
            Bitmap before = this.Buffer;
            Clipboard.SetDataObject("text");

            this.ClickTool("Copy");
            this.ClickTool("Paste");

            Assert.Same(before, this.Buffer);
            Assert.Equal(Color.Black.ToArgb(), this.Buffer.GetPixel(35, 20).ToArgb());
        }

        [Fact]
        public void SetImage_MakesThePastedImageTheBoard_SizedToIt()
        {
            Bitmap image = new Bitmap(120, 90);

            this.board.SetImage(image);

            // The board's client area takes the pasted image's size: 120 by 90 here.
            Assert.Equal(new Size(120, 90), this.board.ClientSize);
            Assert.Same(image, this.board.PictureBox1.Image);
        }

        [Fact]
        public void WideningWhileShorter_KeepsTheDrawingBelow()
        {
            Size size = this.board.ClientSize;
            // The line is drawn 10 pixels above the bottom, so shrinking the height by 40 would
            // cut it off if the buffer shrank with the board.
            int y = this.board.PictureBox1.Height - 10;
            this.Stroke(MouseButtons.Left, new Point(10, y), new Point(60, y));

            this.board.ClientSize = new Size(size.Width + 100, size.Height - 40);
            Application.DoEvents();

            // The buffer keeps at least its old height while the board widens, so the line at y is
            // still there.
            Assert.True(this.Buffer.Height > y);
            Assert.Equal(Color.Black.ToArgb(), this.Buffer.GetPixel(35, y).ToArgb());
        }

        [Fact]
        public void GrowingTheBoard_KeepsTheDrawing()
        {
            this.Stroke(MouseButtons.Left, new Point(10, 20), new Point(60, 20));

            this.board.ClientSize = new Size(this.board.ClientSize.Width + 100, this.board.ClientSize.Height + 100);
            Application.DoEvents();

            // Growing the board enlarges the buffer to the picture box's width and copies the
            // earlier drawing into it.
            Assert.Equal(this.board.PictureBox1.Width, this.Buffer.Width);
            Assert.Equal(Color.Black.ToArgb(), this.Buffer.GetPixel(35, 20).ToArgb());
        }
    }
}
