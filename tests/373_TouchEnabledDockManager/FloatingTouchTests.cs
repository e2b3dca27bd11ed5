using System;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.Misc;
using Infragistics.Win.UltraWinDock;
using Infragistics.Win.UltraWinTree;
using Xunit;

namespace TouchEnabledDockManager.Tests
{
    public class FloatingTouchTests
    {
        private static void Raise(Control control, string method, int x, int y)
        {
            typeof(Control).GetMethod(method, BindingFlags.Instance | BindingFlags.NonPublic, null, new[] { typeof(MouseEventArgs) }, null)
                .Invoke(control, new object[] { new MouseEventArgs(MouseButtons.Left, method == "OnMouseMove" ? 0 : 1, x, y, 0) });
        }

        /// <summary>The tree pane dragged out over the MDI area floats in a window of its own: with touch on its caption and nodes are taller than once the touch button turned touch off.</summary>
        [Fact]
        public void FloatingTreePane_IsLargerWithTouchOn()
        {
            SampleForm form = new SampleForm();
            try
            {
                form.Show();
                Application.DoEvents();
                UltraButton button = (UltraButton)form.Controls.Find("btnEasyTouch", true).Single();
                UltraTree tree = (UltraTree)form.Controls.Find("ultraTree1", true).Single();
                DockableWindow window = (DockableWindow)tree.Parent;
                // Drag the caption 400 pixels to the right, over the MDI area, and let go.
                Raise(window, "OnMouseDown", 40, 8);
                Raise(window, "OnMouseMove", 440, 60);
                Raise(window, "OnMouseUp", 440, 60);
                Application.DoEvents();
                Assert.NotSame(form, tree.FindForm());
                // The caption above the tree, a node's line.
                Func<int[]> sizes = () => new[] { tree.Top, tree.GetNodeFromPoint(5, 2).Bounds.Height };
                int[] touch = sizes();
                button.PerformClick();
                int[] normal = sizes();
                for (int i = 0; i < touch.Length; i++)
                    Assert.True(touch[i] > normal[i], string.Format("size {0}: {1} with touch, {2} without", i, touch[i], normal[i]));
            }
            finally
            {
                form.Close();
            }
        }
    }
}
