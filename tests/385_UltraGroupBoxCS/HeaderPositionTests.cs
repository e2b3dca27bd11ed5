/*
 * Checks that a group box collapsed with its header at the right, then switched to a top header
 * while still collapsed, gets back its laid-out left edge and width and stays left of the property
 * grid.
 */
using System.Drawing;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.Misc;
using Xunit;

namespace UltraGroupBox_CS.Tests
{
    public class HeaderPositionTests
    {
        // Collapsed toward a header at the right, the box moved to a top header lies again where it was laid out, left of the property grid.
        [Fact]
        public void CollapsedAtTheRight_ThenTopOnBorder_LiesWhereTheBoxWas()
        {
            RotatingHeaderForm form = new RotatingHeaderForm();
            try
            {
                form.Show();
                Application.DoEvents();
                UltraExpandableGroupBox group = (UltraExpandableGroupBox)typeof(RotatingHeaderForm).GetField("ultraExpandableGroupBox1", BindingFlags.Instance | BindingFlags.NonPublic).GetValue(form);
                PropertyGrid grid = (PropertyGrid)typeof(RotatingHeaderForm).GetField("propertyGrid1", BindingFlags.Instance | BindingFlags.NonPublic).GetValue(form);
                RotationProps props = (RotationProps)grid.SelectedObject;
                Rectangle laidOut = group.Bounds;
                // Both header changes are made while collapsed; DoEvents lets the layout settle
                // before the bounds are compared.
                group.Expanded = false;
                props.HeaderPositionWhenCollapsed = GroupBoxHeaderPosition.Right;
                props.HeaderPositionWhenCollapsed = GroupBoxHeaderPosition.TopOnBorder;
                Application.DoEvents();
                Assert.Equal(laidOut.Left, group.Left);
                Assert.Equal(laidOut.Width, group.Width);
                Assert.True(group.Right < grid.Left);
            }
            finally
            {
                form.Close();
            }
        }
    }
}
