/*
 * Checks that the tree hosted by the World Flags tool stays hidden until that tool is clicked. The
 * tool is found by its text among the items of every ToolStrip under the form, which All collects
 * by a recursive walk.
 */
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.UltraWinToolbars;
using Xunit;

namespace TouchEnabledToolbarsManager.Tests
{
    public class SmallLayoutTests
    {
        private static Control[] All(Control parent)
        {
            // Depth-first: each child comes before its own descendants, and recursion continues
            // into every child.
            return parent.Controls.Cast<Control>().SelectMany(c => new[] { c }.Concat(All(c))).ToArray();
        }

        // The flags tree shows only in the World Flags tool's popup.
        [Fact]
        public void WorldFlagsTree_ShowsOnlyInItsPopup()
        {
            SampleForm form = new SampleForm();
            try
            {
                form.Show();
                Application.DoEvents();
                MenuControl menu = (MenuControl)typeof(SampleForm).GetField("_menuControl", BindingFlags.Instance | BindingFlags.NonPublic).GetValue(form);
                Control tree = (Control)typeof(MenuControl).GetField("ultraTree1", BindingFlags.Instance | BindingFlags.NonPublic).GetValue(menu);
                Assert.False(tree.Visible);
                // First throws if no item has the text "WorldFlags"; the click opens the popup
                // before the next line runs.
                All(form).OfType<ToolStrip>().SelectMany(s => s.Items.Cast<ToolStripItem>()).First(i => i.Text == "WorldFlags").PerformClick();
                Assert.True(tree.Visible);
                ((PopupControlContainerTool)menu.ultraToolbarsManager1.Tools["WorldFlags"]).ClosePopup();
            }
            finally
            {
                // Closes the form even when an assertion fails.
                form.Close();
            }
        }
    }
}
