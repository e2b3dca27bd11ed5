/*
 * Drives the appearance sample's Form1 through its menus, mouse events and check-box nodes, and
 * checks which Appearance object each path hands to the Appearance_Properties editor. Each test
 * gets a fresh form, which the constructor shows and Dispose closes along with any editor windows
 * still open. Mouse input is sent by calling the protected Control handlers through reflection, at
 * points worked out from node bounds. Most tests follow the same pattern: choose the target node,
 * trigger a menu item or check box, then compare the editor's PropertyGrid1.SelectedObject or the
 * resulting override value with the object on the tree.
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

public class Form1Tests : IDisposable
{
    private readonly Form1 form = new Form1();

    /// <summary>
    /// Showing the form and pumping messages lets its load code fill both trees before any test
    /// reads them.
    /// </summary>
    public Form1Tests()
    {
        form.Show();
        Application.DoEvents();
    }

    /// <summary>
    /// Editors are closed first and copied to a list beforehand, because closing a form changes
    /// Application.OpenForms while it is being enumerated.
    /// </summary>
    public void Dispose()
    {
        foreach (var editor in Application.OpenForms.OfType<Appearance_Properties>().ToList())
            editor.Close();
        form.Close();
    }

    /// <summary>
    /// Finds the non-public instance overload of the named Control method whose single parameter is
    /// the runtime type of e. A MouseEventArgs therefore selects OnMouseDown(MouseEventArgs), and
    /// EventArgs.Empty selects OnDoubleClick(EventArgs).
    /// </summary>
    static void Raise(Control control, string method, EventArgs e)
    {
        typeof(Control).GetMethod(method, BindingFlags.Instance | BindingFlags.NonPublic, null, new Type[] { e.GetType() }, null).Invoke(control, new object[] { e });
    }

    /// <summary>
    /// Returns a point 40 pixels in from the node's left edge and halfway down it. For example,
    /// bounds at left 18, top 20 and height 16 give (58, 28).
    /// </summary>
    static Point Middle(UltraTreeNode node)
    {
        var tree = node.Control;
        // The hit-test result is discarded. The call is made before node.Bounds is read.
        tree.GetNodeFromPoint(0, 0);
        return new Point(node.Bounds.Left + 40, node.Bounds.Top + node.Bounds.Height / 2);
    }

    /// <summary>
    /// Single throws if no editor is open, or if more than one is open, so each test must close an
    /// editor before opening the next.
    /// </summary>
    Appearance_Properties OpenEditor()
    {
        return Application.OpenForms.OfType<Appearance_Properties>().Single();
    }

    /// <summary>
    /// The group node's first child holds the hot-tracking check box. The tests map Checked to
    /// True, Unchecked to False and Indeterminate to Default on the matching override.
    /// </summary>
    UltraTreeNode HotTrackingBox(string group)
    {
        return form.AppearanceTree.Nodes["Control"].Nodes[group].Nodes[0].Nodes[0];
    }

    [Fact]
    public void Load_FillsTheAppearanceTree_AndTheDisplayTreeThreeLevelsDeep()
    {
        var control = form.AppearanceTree.Nodes["Control"];
        // These are the six appearance groups in order. "Overrides" is the first child, which is
        // the one index 0 reaches elsewhere.
        Assert.Equal(new string[] { "Overrides", "NodeLevel 0", "NodeLevel 1", "NodeLevel 2", "Nodes Collection", "Single Node" }, control.Nodes.Select(n => n.Text).ToArray());
        Assert.Equal(10, form.DisplayTree.Nodes.Count);
        // Indices 2, 3 and 4 are shown as 3, 4 and 5 in the text, so these names count from one.
        Assert.Equal("Grandchild Node 3,4,5", form.DisplayTree.Nodes[2].Nodes[3].Nodes[4].Text);
        Assert.Equal(6, form.DisplayTreeContextMenu.MenuItems.Count);
    }

    [Fact]
    public void RightClickOnANode_ActivatesIt_AndShowsTheMenusOfItsLevel()
    {
        var node = form.DisplayTree.Nodes[1];
        node.Expanded = true;
        var child = node.Nodes[0];
        var p = Middle(child);
        // A right button press over an expanded root's child must make that child active and
        // update the menus before the menu is shown.
        Raise(form.DisplayTree, "OnMouseDown", new MouseEventArgs(MouseButtons.Right, 1, p.X, p.Y, 0));
        Assert.Same(child, form.DisplayTree.ActiveNode);
        var visible = form.DisplayTreeContextMenu.MenuItems.Cast<MenuItem>().Select(m => m.Visible).ToArray();
        // For a level-1 node the three level menus are narrowed to the one at index 3, which edits
        // NodeLevelOverrides[1] in a later test.
        Assert.Equal(new bool[] { true, true, false, true, false, true }, visible);
    }

    [Fact]
    public void RightClickOnNoNode_HidesTheCollectionAndLevelMenus()
    {
        Raise(form.DisplayTree, "OnMouseDown", new MouseEventArgs(MouseButtons.Right, 1, 20, form.DisplayTree.Height - 5, 0));
        var visible = form.DisplayTreeContextMenu.MenuItems.Cast<MenuItem>().Select(m => m.Visible).ToArray();
        // This sample leaves the Single Node (0) and Control (5) menus as they are.
        Assert.Equal(new bool[] { true, false, false, false, false, true }, visible);
    }

    [Fact]
    public void SingleNodeMenu_OpensAnEditorOnTheActiveNodesAppearance()
    {
        form.DisplayTree.ActiveNode = form.DisplayTree.Nodes[4];
        form.DisplayTreeContextMenu.MenuItems[0].MenuItems[4].PerformClick();
        var editor = OpenEditor();
        // Menu 0 is Single Node. Its item 4 selects the active node's own
        // Override.SelectedNodeAppearance, not a level or collection override.
        Assert.Same(form.DisplayTree.Nodes[4].Override.SelectedNodeAppearance, editor.PropertyGrid1.SelectedObject);
        // The editor title is the owner's text, " - ", then the appearance property name.
        Assert.Equal("Root Node 5 - SelectedNodeAppearance", editor.Text);
    }

    [Fact]
    public void NodeLevelAndControlMenus_EditTheLevelsAndTheTreesOverride()
    {
        // Index 3 is NodeLevel 1 and index 5 is Control. The first editor is closed before the
        // second click because OpenEditor expects exactly one.
        form.DisplayTreeContextMenu.MenuItems[3].MenuItems[1].PerformClick();
        Assert.Same(form.DisplayTree.NodeLevelOverrides[1].ActiveNodeAppearance, OpenEditor().PropertyGrid1.SelectedObject);
        Assert.Equal("NodeLevel 1 - ActiveNodeAppearance", OpenEditor().Text);
        OpenEditor().Close();
        form.DisplayTreeContextMenu.MenuItems[5].MenuItems[0].PerformClick();
        Assert.Same(form.DisplayTree.Override.NodeAppearance, OpenEditor().PropertyGrid1.SelectedObject);
    }

    [Fact]
    public void NodesCollectionMenu_EditsTheOverrideOfTheActiveNodesCollection()
    {
        // The root is expanded first, so the child being activated is a visible node.
        form.DisplayTree.Nodes[0].Expanded = true;
        form.DisplayTree.ActiveNode = form.DisplayTree.Nodes[0].Nodes[2];
        form.DisplayTreeContextMenu.MenuItems[1].MenuItems[2].PerformClick();
        // The Nodes Collection menu edits the override of the collection that holds the active
        // node, here the first root's children, not the node's own override.
        Assert.Same(form.DisplayTree.Nodes[0].Nodes.Override.ExpandedNodeAppearance, OpenEditor().PropertyGrid1.SelectedObject);
    }

    [Fact]
    public void DoubleClickOnABlueAppearanceNode_OpensItsEditor()
    {
        // The path goes Control › NodeLevel 2 › first child › second child › fourth child. Every
        // node along it is expanded so the target has on-screen bounds to click.
        var overridesNode = form.AppearanceTree.Nodes["Control"].Nodes["NodeLevel 2"].Nodes[0];
        form.AppearanceTree.Nodes["Control"].Nodes["NodeLevel 2"].Expanded = true;
        overridesNode.Expanded = true;
        overridesNode.Nodes[1].Expanded = true;
        var p = Middle(overridesNode.Nodes[1].Nodes[3]);
        // The press comes before the double-click, as in a real double-click on that node.
        Raise(form.AppearanceTree, "OnMouseDown", new MouseEventArgs(MouseButtons.Left, 1, p.X, p.Y, 0));
        Raise(form.AppearanceTree, "OnDoubleClick", EventArgs.Empty);
        Assert.Same(form.DisplayTree.NodeLevelOverrides[2].HotTrackingNodeAppearance, OpenEditor().PropertyGrid1.SelectedObject);
        Assert.Equal("NodeLevel 2 - HotTrackingNodeAppearance", OpenEditor().Text);
    }

    [Fact]
    public void DoubleClickOnAnotherNode_OpensNothing()
    {
        var p = Middle(form.AppearanceTree.Nodes["Control"].Nodes["NodeLevel 0"]);
        Raise(form.AppearanceTree, "OnMouseDown", new MouseEventArgs(MouseButtons.Left, 1, p.X, p.Y, 0));
        Raise(form.AppearanceTree, "OnDoubleClick", EventArgs.Empty);
        // A group node such as "NodeLevel 0" is not an appearance entry, so no editor opens.
        Assert.Empty(Application.OpenForms.OfType<Appearance_Properties>());
    }

    [Fact]
    public void CheckingHotTracking_SetsTheOverrideOfItsGroup()
    {
        form.DisplayTree.ActiveNode = form.DisplayTree.Nodes[6];
        HotTrackingBox("NodeLevel 0").CheckedState = CheckState.Checked;
        // Each group's box writes only its own override. The Single Node box writes to the active
        // node, Nodes[6].
        HotTrackingBox("Single Node").CheckedState = CheckState.Unchecked;
        Assert.Equal(DefaultableBoolean.True, form.DisplayTree.NodeLevelOverrides[0].HotTracking);
        Assert.Equal(DefaultableBoolean.False, form.DisplayTree.Nodes[6].Override.HotTracking);
        HotTrackingBox("NodeLevel 0").CheckedState = CheckState.Indeterminate;
        Assert.Equal(DefaultableBoolean.Default, form.DisplayTree.NodeLevelOverrides[0].HotTracking);
    }

    [Fact]
    public void ActivatingANode_ShowsItsHotTrackingInTheSingleNodeAndCollectionBoxes()
    {
        // Different values on the node and on its collection show that each box reads its own
        // source when a node becomes active.
        form.DisplayTree.Nodes[3].Override.HotTracking = DefaultableBoolean.True;
        form.DisplayTree.Nodes.Override.HotTracking = DefaultableBoolean.False;
        form.DisplayTree.ActiveNode = form.DisplayTree.Nodes[3];
        Assert.Equal(CheckState.Checked, HotTrackingBox("Single Node").CheckedState);
        Assert.Equal(CheckState.Unchecked, HotTrackingBox("Nodes Collection").CheckedState);
    }
}
