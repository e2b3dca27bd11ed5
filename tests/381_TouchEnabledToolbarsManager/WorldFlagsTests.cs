/*
 * Checks that the World Flags popup opens again after it was closed as if by a click elsewhere,
 * and that the second opening hosts the tree in a new drop-down that is visible.
 */
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Xunit;

namespace TouchEnabledToolbarsManager.Tests
{
    public class WorldFlagsTests
    {
        private static Control[] All(Control parent)
        {
            // Flattens the control tree depth-first, so nested ToolStrips are found.
            return parent.Controls.Cast<Control>().SelectMany(c => new[] { c }.Concat(All(c))).ToArray();
        }

        // World Flags drops its tree down again after its popup closed.
        [Fact]
        public void WorldFlags_OpensAgainAfterItsPopupClosed()
        {
            SampleForm form = new SampleForm();
            try
            {
                form.Show();
                Application.DoEvents();
                MenuControl menu = (MenuControl)typeof(SampleForm).GetField("_menuControl", BindingFlags.Instance | BindingFlags.NonPublic).GetValue(form);
                Control tree = (Control)typeof(MenuControl).GetField("ultraTree1", BindingFlags.Instance | BindingFlags.NonPublic).GetValue(menu);
                ToolStripItem worldFlags = All(form).OfType<ToolStrip>().SelectMany(s => s.Items.Cast<ToolStripItem>()).First(i => i.Text == "WorldFlags");
                worldFlags.PerformClick();
                // While shown, the tree's parent is the drop-down hosting it; kept to compare with
                // the second opening.
                ToolStripDropDown first = (ToolStripDropDown)tree.Parent;
                // AppClicked imitates the popup closing because the user clicked outside it.
                first.Close(ToolStripDropDownCloseReason.AppClicked);
                // Lets the close finish before visibility is checked.
                Application.DoEvents();
                Assert.False(tree.Visible);
                worldFlags.PerformClick();
                Application.DoEvents();
                Assert.True(tree.Visible);
                // The second opening puts the tree into a different drop-down rather than reusing
                // the closed one.
                Assert.NotSame(first, tree.Parent);
                Assert.True(((ToolStripDropDown)tree.Parent).Visible);
                ((ToolStripDropDown)tree.Parent).Close();
            }
            finally
            {
                // Closes the form even when an assertion fails.
                form.Close();
            }
        }
    }
}
