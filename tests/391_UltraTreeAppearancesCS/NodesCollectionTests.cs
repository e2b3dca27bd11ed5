/*
 * Checks that appearances chosen from the "Nodes Collection" menu, together with hot tracking,
 * reach every node in the active node's collection and no other. Right-clicking a child activates
 * it. Two editors are then opened through the context menu, and their ForeColor is set directly on
 * the selected Appearance. Each node's colour is read through ResolveAppearance, so the result
 * reflects how the tree combines the node, collection, level and control settings.
 */
using System;
using System.Drawing;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win;
using Infragistics.Win.UltraWinTree;
using UltraTree_Appearances_CS;
using Xunit;

/// <summary>The Nodes Collection entries set the Override of the active node's collection, which its siblings follow.</summary>
public class NodesCollectionTests : IDisposable
{
    private readonly Form1 form = new Form1();

    public NodesCollectionTests()
    {
        form.Show();
        Application.DoEvents();
    }

    public void Dispose()
    {
        foreach (var editor in Application.OpenForms.OfType<Appearance_Properties>().ToList())
            editor.Close();
        form.Close();
    }

    /// <summary>
    /// Unlike the version in Form1Tests, this one always looks up the MouseEventArgs overload.
    /// </summary>
    static void Raise(Control control, string method, MouseEventArgs e)
    {
        typeof(Control).GetMethod(method, BindingFlags.Instance | BindingFlags.NonPublic, null, new Type[] { typeof(MouseEventArgs) }, null).Invoke(control, new object[] { e });
    }

    /// <summary>
    /// Builds event args at 40 pixels in from the node's left edge and halfway down its height.
    /// </summary>
    MouseEventArgs On(UltraTreeNode node, MouseButtons button)
    {
        form.DisplayTree.GetNodeFromPoint(0, 0);
        return new MouseEventArgs(button, 1, node.Bounds.Left + 40, node.Bounds.Top + node.Bounds.Height / 2, 0);
    }

    // Opens the menu's appearance editor and sets the fore colour in it.
    void SetForeColor(int menu, int appearance, Color color)
    {
        form.DisplayTreeContextMenu.MenuItems[menu].MenuItems[appearance].PerformClick();
        // Last is used because an earlier editor may still be open. The first call in the test
        // leaves its editor open when the second one opens.
        var editor = Application.OpenForms.OfType<Appearance_Properties>().Last();
        ((Infragistics.Win.Appearance)editor.PropertyGrid1.SelectedObject).ForeColor = color;
    }

    /// <summary>
    /// Only the ForeColor flag is requested, so only that field of the returned data is read.
    /// </summary>
    static Color ForeColor(UltraTreeNode node)
    {
        var data = new AppearanceData();
        var requested = AppearancePropFlags.ForeColor;
        node.ResolveAppearance(ref data, ref requested);
        return data.ForeColor;
    }

    [Fact]
    public void CollectionForeColorAndHotTracking_ReachTheActiveNodesSiblings()
    {
        form.DisplayTree.Nodes[1].Expanded = true;
        var siblings = form.DisplayTree.Nodes[1].Nodes;
        Raise(form.DisplayTree, "OnMouseDown", On(siblings[6], MouseButtons.Right));
        // The right-click made the seventh child of the second root active, which fixes which
        // collection the menu edits.
        Assert.Equal("Child Node 2,7", form.DisplayTree.ActiveNode.Text);

        SetForeColor(1, 0, Color.Blue);          // Nodes Collection › NodeAppearance
        SetForeColor(5, 3, Color.Red);           // Control › HotTrackingNodeAppearance
        // This checks the first node under Control's first child, turning hot tracking on at that
        // level so the red hot-tracking colour can show.
        form.AppearanceTree.Nodes["Control"].Nodes[0].Nodes[0].CheckedState = CheckState.Checked;
        Assert.Equal(Color.Blue, ForeColor(siblings[3]));
        // The node in the same position under the first root stays uncoloured, so the blue was set
        // on the second root's child collection, not on the tree.
        Assert.NotEqual(Color.Blue, ForeColor(form.DisplayTree.Nodes[0].Nodes[3]));

        Raise(form.DisplayTree, "OnMouseMove", On(siblings[3], MouseButtons.None));
        // Moving the pointer over the node hot-tracks it, and the red hot-tracking fore colour
        // then replaces the blue.
        Assert.Equal(Color.Red, ForeColor(siblings[3]));
        form.AppearanceTree.Nodes["Control"].Nodes["Nodes Collection"].Nodes[0].Nodes[0].CheckedState = CheckState.Unchecked;
        // Turning hot tracking off in the collection's own box overrides the Control setting for
        // these siblings, so the node goes back to blue.
        Assert.Equal(Color.Blue, ForeColor(siblings[3]));
    }
}
