using System;
using System.Linq;
using System.Windows.Forms;
using Infragistics.Win.Misc;
using Infragistics.Win.UltraWinDock;
using Infragistics.Win.UltraWinTree;
using Xunit;

namespace TouchEnabledDockManager.Tests
{
    public class TouchDockTests
    {
        /// <summary>With touch enabled the tree pane's caption, the pane tabs under it and the MDI tabs above the children are taller than with touch disabled; enabling it again gives the touch sizes back.</summary>
        [Fact]
        public void EasyTouchButton_SizesThePaneCaptionTheTabsAndTheMdiTabs()
        {
            SampleForm form = new SampleForm();
            try
            {
                form.Show();
                Application.DoEvents();
                UltraButton button = (UltraButton)form.Controls.Find("btnEasyTouch", true).Single();
                UltraTree tree = (UltraTree)form.Controls.Find("ultraTree1", true).Single();
                DockableWindow window = ((UltraDockManager)form.GetType().GetField("ultraDockManager1", System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic).GetValue(form)).PaneFromControl(tree).DockableWindow;
                MdiForm child = form.MdiChildren.OfType<MdiForm>().First();
                // The caption above the tree, the pane tabs below its window, the MDI tabs above the child.
                Func<int[]> sizes = () => new[] { tree.Top, window.Parent.ClientSize.Height - window.Bottom, child.Top };
                int[] touch = sizes();
                button.PerformClick();
                int[] normal = sizes();
                button.PerformClick();
                Assert.Equal(touch, sizes());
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
