using System.Drawing;
using System.Windows.Forms;
using Infragistics.Win.UltraWinExplorerBar;
using Xunit;
using static UltraWinSchedule_Outlook_CS.Tests.TestSupport;

namespace UltraWinSchedule_Outlook_CS.Tests
{
    /// <summary>
    /// The navigation pane shows the designer's four group headers (Notes waits in the overflow area
    /// below them); its quick customize button opens a menu whose Show Fewer and Show More Buttons show a header less or more,
    /// so the selected Calendar group's container grows or shrinks by a header.
    /// </summary>
    public class NavigationPaneTests
    {
        [Fact]
        public void QuickCustomizeMenu_ShowsFewerAndMoreHeaders()
        {
            frmMain form = new frmMain();
            try
            {
                form.Show();
                Application.DoEvents();
                UltraExplorerBar bar = Get<UltraExplorerBar>(form, "ultraExplorerBar1");
                Control calendar = bar.SelectedGroup.Container;
                int fourHeaders = calendar.Height;
                Rectangle button = bar.UIElement.GetDescendant(typeof(NavigationOverflowQuickCustomizeButtonUIElement)).Rect;

                Call(bar, "OnMouseDown", new MouseEventArgs(MouseButtons.Left, 1, button.X + button.Width / 2, button.Y + button.Height / 2, 0));
                ContextMenuStrip menu = Get<ContextMenuStrip>(bar, "quickCustomizeMenu");
                Assert.True(menu.Visible);
                Assert.Equal(new[] { "Show More Buttons", "Show Fewer Buttons" }, new[] { menu.Items[0].Text, menu.Items[1].Text });
                menu.Items[1].PerformClick();
                menu.Close();
                Assert.Equal(3, bar.NavigationMaxGroupHeaders);
                Assert.True(calendar.Height > fourHeaders);

                menu.Items[0].PerformClick();
                menu.Items[0].PerformClick();
                Assert.Equal(5, bar.NavigationMaxGroupHeaders);
                Assert.True(calendar.Height < fourHeaders);
            }
            finally
            {
                form.Close();
                form.Dispose();
            }
        }
    }
}
