/*
 * Checks that collapsing the rotating-header sample's group box with its header at the right
 * narrows it while keeping its right edge, and that expanding it restores its bounds exactly.
 */
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.Misc;
using Xunit;

namespace UltraGroupBox_CS.Tests
{
    public class SmallLayoutTests
    {
        // Collapsed with its header at the right, the box keeps its right edge; expanded again, its place.
        [Fact]
        public void RotatingHeader_CollapsedToTheRight_StaysAtTheRight()
        {
            RotatingHeaderForm form = new RotatingHeaderForm();
            try
            {
                form.Show();
                Application.DoEvents();
                UltraExpandableGroupBox group = (UltraExpandableGroupBox)typeof(RotatingHeaderForm).GetField("ultraExpandableGroupBox1", BindingFlags.Instance | BindingFlags.NonPublic).GetValue(form);
                ((RotationProps)((PropertyGrid)typeof(RotatingHeaderForm).GetField("propertyGrid1", BindingFlags.Instance | BindingFlags.NonPublic).GetValue(form)).SelectedObject).HeaderPositionWhenCollapsed = GroupBoxHeaderPosition.Right;
                // Captured after the collapsed position is set but before collapsing, so these are
                // the expanded bounds to compare against.
                System.Drawing.Rectangle expanded = group.Bounds;
                group.Expanded = false;
                // An unchanged right edge with a smaller width means the box shrinks from the
                // left: its Left grows by the width it loses.
                Assert.Equal(expanded.Right, group.Right);
                Assert.True(group.Width < expanded.Width);
                group.Expanded = true;
                Assert.Equal(expanded, group.Bounds);
            }
            finally
            {
                form.Close();
            }
        }
    }
}
