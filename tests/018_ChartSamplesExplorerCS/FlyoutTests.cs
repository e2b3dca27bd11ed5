/*
 * Reproduces picking a sample while the samples pane is flown out. The explorer bar's pane is
 * unpinned and flown out, a tree node is selected, and then a hit test checks which of the main
 * form's children is on top at the pane's pin button. The dock manager is a private field of the
 * form, so it is read through reflection.
 */
using System.Drawing;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.UltraWinDock;
using Infragistics.Win.UltraWinExplorerBar;
using Xunit;
using static ChartSamplesExplorerCS.Tests.Ui;

namespace ChartSamplesExplorerCS.Tests
{
    public class FlyoutTests
    {
        [Fact]
        public void ASamplePickedFromTheFlownOutPane_LeavesThePanesCaptionOverTheTabStrip()
        {
            SamplesExplorerMain main = Show(new SamplesExplorerMain());
            try
            {
                UltraExplorerBar bar = AllControls(main).OfType<UltraExplorerBar>().Single();
                // The dock manager is a private instance field, and reflection is the only route
                // to it from here.
                UltraDockManager manager = (UltraDockManager)typeof(SamplesExplorerMain).GetField("ultraDockManager1", BindingFlags.Instance | BindingFlags.NonPublic).GetValue(main);
                DockableControlPane pane = manager.ControlPanes.Cast<DockableControlPane>().Single(p => p.Control == bar);
                pane.Unpin();
                // After unpinning, ToggleFlyout slides the pane out over the form. It stays flown
                // out while the sample is picked.
                manager.ToggleFlyout(pane);
                Tree(main).GetNodeByKey("2DGanttGallery").Selected = true;
                Application.DoEvents();
                // The pane's pin button, where the tab strip runs under the flown-out pane's caption.
                DockableWindow window = pane.DockableWindow;
                // (Width − 25, 8) is relative to the pane's window. It is converted through screen
                // coordinates into main's client coordinates. For a window 250 pixels wide, the
                // point is 225 pixels from the window's left.
                Point pin = main.PointToClient(window.PointToScreen(new Point(window.Width - 25, 8)));
                // GetChildAtPoint returns main's topmost direct child at that point. It must be
                // the flyout window's parent, not the tab strip.
                Assert.Same(window.Parent, main.GetChildAtPoint(pin));
            }
            finally
            {
                Close(main);
            }
        }
    }
}
