/*
 * Unpins the samples pane and checks that the explorer bar is hidden and that a right-docked
 * unpinned tab area with a width appears. A mouse-down on that tab area, sent by reflection, must
 * then fly the pane out so that the bar is visible again. The dock manager comes from the form's
 * private field.
 */
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.UltraWinDock;
using Infragistics.Win.UltraWinExplorerBar;
using Xunit;
using static ChartSamplesExplorerCS.Tests.Ui;

namespace ChartSamplesExplorerCS.Tests
{
    public class UnpinTests
    {
        [Fact]
        public void UnpinningTheSamplesPane_ShowsItsTabOnTheRightEdge_WhichFliesItOut()
        {
            SamplesExplorerMain main = Show(new SamplesExplorerMain());
            try
            {
                UltraExplorerBar bar = AllControls(main).OfType<UltraExplorerBar>().Single();
                UltraDockManager manager = (UltraDockManager)typeof(SamplesExplorerMain).GetField("ultraDockManager1", BindingFlags.Instance | BindingFlags.NonPublic).GetValue(main);
                manager.ControlPanes.Cast<DockableControlPane>().Single(p => p.Control == bar).Unpin();
                Application.DoEvents();
                Assert.False(bar.Visible);
                // Only the tab area docked on the right is taken. Single fails if there is none
                // there or more than one.
                UnpinnedTabArea tabArea = main.Controls.OfType<UnpinnedTabArea>().Single(t => t.Dock == DockStyle.Right);
                Assert.True(tabArea.Width > 0);
                // A click on the pane's tab slides the samples out again.
                typeof(Control).GetMethod("OnMouseDown", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(tabArea, new object[] { new MouseEventArgs(MouseButtons.Left, 1, tabArea.Width / 2, 20, 0) });
                // Pending messages are handled before visibility is checked, so the fly-out has
                // had its chance to show the bar.
                Application.DoEvents();
                Assert.True(bar.Visible);
            }
            finally
            {
                Close(main);
            }
        }
    }
}
