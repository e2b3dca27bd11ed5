using System;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;
using Infragistics.Win.UltraWinDock;
using Infragistics.Win.UltraWinTabs;
using Xunit;

namespace UltraDockingDemo.Tests
{
    // The Tab Sizing list lays out a tab group's tabs by the value picked: under Compressed the selected tab is
    // caption-wide and the other just wide enough for its image, and a click there selects it.
    public class TabSizingTests : IDisposable
    {
        private readonly MainDialogTests dialog = new MainDialogTests();

        public void Dispose()
        {
            this.dialog.Dispose();
        }

        /// <summary>The tabs drawn on the strip at the bottom of the area, read along the row just inside their top edge (each tab framed dark on the strip's dark ground).</summary>
        private static List<Rectangle> DrawnTabs(Control area)
        {
            int y = area.ClientSize.Height - 22 + 1;
            List<Rectangle> tabs = new List<Rectangle>();
            using (Bitmap bitmap = new Bitmap(area.Width, area.Height))
            {
                area.DrawToBitmap(bitmap, new Rectangle(Point.Empty, area.Size));
                int start = -1;
                for (int x = 0; x <= area.ClientSize.Width; x++)
                {
                    bool dark = x == area.ClientSize.Width || bitmap.GetPixel(x, y).ToArgb() == SystemColors.ControlDark.ToArgb();
                    if (!dark && start < 0)
                        start = x;
                    else if (dark && start >= 0)
                    {
                        tabs.Add(new Rectangle(start - 1, y - 1, x - start + 2, 22));
                        start = -1;
                    }
                }
            }
            return tabs;
        }

        [Fact]
        public void Compressed_SelectedTabIsCaptionWide_TheOtherAsWideAsItsImage_AndClickedThereSelectsIt()
        {
            Control area = this.dialog.Pane("Server Explorer").DockableWindow.Parent;
            this.dialog.Field<ComboBox>("comboBoxTabSizing").SelectedItem = TabSizing.Compressed;
            Application.DoEvents();

            List<Rectangle> tabs = DrawnTabs(area);
            Assert.Equal(2, tabs.Count);
            Assert.True(tabs[0].Width > TextRenderer.MeasureText("Server Explorer", area.Font).Width);
            Assert.Equal(22, tabs[1].Width);
            Assert.True(tabs[1].Right < area.ClientSize.Width);

            MainDialogTests.Raise(area, "OnMouseDown", new MouseEventArgs(MouseButtons.Left, 1, tabs[1].X + 11, tabs[1].Y + 11, 0));
            Assert.True(this.dialog.Pane("Windows Forms").DockableWindow.Visible);
            Assert.False(this.dialog.Pane("Server Explorer").DockableWindow.Visible);
        }
    }
}
