' Exercises the tree appearances sample through its two trees: DisplayTree's context menu and
' double-clicks on the appearance tree open Appearance_Properties editors, and the tests check
' which appearance the editor's grid holds, its title, which menus show, the hot-tracking check
' boxes and repainting. Mouse input goes through Control's protected handlers by reflection, at
' points from Middle. Each test gets a new form, and Dispose closes any editors left open before
' closing it.
Imports System.Reflection
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTree
Imports UltraTree_Appearances_VB
Imports Xunit

Public Class Form1Tests
    Implements IDisposable

    Private ReadOnly form As New Form1()

    Public Sub New()
        form.Show()
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' ToList copies the open editors first, since closing a form removes it from
        ' Application.OpenForms while the loop runs over it.
        For Each editor In Application.OpenForms.OfType(Of Appearance_Properties)().ToList()
            editor.Close()
        Next
        form.Close()
    End Sub

    Private Shared Sub Raise(control As Control, method As String, e As EventArgs)
        ' Matching on e's runtime type picks the handler taking that argument type, e.g.
        ' OnMouseDown for MouseEventArgs, and keeps the lookup unambiguous should the name have
        ' overloads.
        GetType(Control).GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, New Type() {e.GetType()}, Nothing).Invoke(control, New Object() {e})
    End Sub

    Private Shared Function Middle(node As UltraTreeNode) As Point
        Dim tree = node.Control
        tree.GetNodeFromPoint(0, 0)
        ' A point 40 pixels in from the node's left and halfway down it: bounds at (10, 20) sized
        ' 100 by 16 give (50, 28).
        Return New Point(node.Bounds.Left + 40, node.Bounds.Top + node.Bounds.Height \ 2)
    End Function

    Private Function OpenEditor() As Appearance_Properties
        ' Single fails the test unless exactly one editor is open, so each call also checks that
        ' no editor was left over.
        Return Application.OpenForms.OfType(Of Appearance_Properties)().Single()
    End Function

    Private Function HotTrackingBox(group As String) As UltraTreeNode
        Return form.AppearanceTree.Nodes("Control").Nodes(group).Nodes(0).Nodes(0)
    End Function

    <Fact>
    Public Sub Load_FillsTheAppearanceTree_AndTheDisplayTreeThreeLevelsDeep()
        Dim control = form.AppearanceTree.Nodes("Control")
        Assert.Equal(New String() {"Overrides", "NodeLevel 0", "NodeLevel 1", "NodeLevel 2", "Nodes Collection", "Single Node"}, control.Nodes.Select(Function(n) n.Text).ToArray())
        Assert.Equal(10, form.DisplayTree.Nodes.Count)
        ' Indexes 2, 3, 4 give "Grandchild Node 3,4,5", so the texts number each level from 1.
        Assert.Equal("Grandchild Node 3,4,5", form.DisplayTree.Nodes(2).Nodes(3).Nodes(4).Text)
        Assert.Equal(6, form.DisplayTreeContextMenu.MenuItems.Count)
    End Sub

    <Fact>
    Public Sub RightClickOnANode_ActivatesIt_AndShowsTheMenusOfItsLevel()
        Dim node = form.DisplayTree.Nodes(1)
        ' Expanded so the child is displayed and has bounds to click.
        node.Expanded = True
        Dim child = node.Nodes(0)
        Dim p = Middle(child)

        Raise(form.DisplayTree, "OnMouseDown", New MouseEventArgs(MouseButtons.Right, 1, p.X, p.Y, 0))

        Assert.Same(child, form.DisplayTree.ActiveNode)
        Dim visible = form.DisplayTreeContextMenu.MenuItems.Cast(Of MenuItem)().Select(Function(m) m.Visible).ToArray()
        ' Menu 0 edits the active node, 1 its collection, 3 node level 1 and 5 the whole tree, as
        ' the tests below use them; on a level-1 node only entries 2 and 4 are hidden.
        Assert.Equal(New Boolean() {True, True, False, True, False, True}, visible)
    End Sub

    <Fact>
    Public Sub RightClickOnNoNode_LeavesOnlyTheControlMenu()
        Raise(form.DisplayTree, "OnMouseDown", New MouseEventArgs(MouseButtons.Right, 1, 20, form.DisplayTree.Height - 5, 0))

        Dim visible = form.DisplayTreeContextMenu.MenuItems.Cast(Of MenuItem)().Select(Function(m) m.Visible).ToArray()
        ' With no node under the click only entry 5, the tree-wide one, stays visible.
        Assert.Equal(New Boolean() {False, False, False, False, False, True}, visible)
    End Sub

    <Fact>
    Public Sub SingleNodeMenu_OpensAnEditorOnTheActiveNodesAppearance()
        form.DisplayTree.ActiveNode = form.DisplayTree.Nodes(4)

        form.DisplayTreeContextMenu.MenuItems(0).MenuItems(4).PerformClick()

        Dim editor = OpenEditor()
        Assert.Same(form.DisplayTree.Nodes(4).Override.SelectedNodeAppearance, editor.PropertyGrid1.SelectedObject)
        ' The editor's title joins the node's text and the appearance's name with " - ".
        Assert.Equal("Root Node 5 - SelectedNodeAppearance", editor.Text)
    End Sub

    <Fact>
    Public Sub NodeLevelAndControlMenus_EditTheLevelsAndTheTreesOverride()
        ' Submenu items pick the appearance: item 0 NodeAppearance, 1 ActiveNodeAppearance, 2
        ' ExpandedNodeAppearance and 4 SelectedNodeAppearance in these tests.
        form.DisplayTreeContextMenu.MenuItems(3).MenuItems(1).PerformClick()

        Assert.Same(form.DisplayTree.NodeLevelOverrides(1).ActiveNodeAppearance, OpenEditor().PropertyGrid1.SelectedObject)
        Assert.Equal("NodeLevel 1 - ActiveNodeAppearance", OpenEditor().Text)
        ' Closed before the next menu, so OpenEditor's Single sees only the new editor.
        OpenEditor().Close()

        form.DisplayTreeContextMenu.MenuItems(5).MenuItems(0).PerformClick()

        Assert.Same(form.DisplayTree.Override.NodeAppearance, OpenEditor().PropertyGrid1.SelectedObject)
    End Sub

    <Fact>
    Public Sub NodesCollectionMenu_EditsTheOverrideOfTheActiveNodesCollection()
        form.DisplayTree.Nodes(0).Expanded = True
        form.DisplayTree.ActiveNode = form.DisplayTree.Nodes(0).Nodes(2)

        ' The active node belongs to the first root's child collection, so that collection's
        ' Override, not the root collection's, must be the one edited.
        form.DisplayTreeContextMenu.MenuItems(1).MenuItems(2).PerformClick()

        Assert.Same(form.DisplayTree.Nodes(0).Nodes.Override.ExpandedNodeAppearance, OpenEditor().PropertyGrid1.SelectedObject)
    End Sub

    <Fact>
    Public Sub DoubleClickOnABlueAppearanceNode_OpensItsEditor()
        Dim overridesNode = form.AppearanceTree.Nodes("Control").Nodes("NodeLevel 2").Nodes(0)
        form.AppearanceTree.Nodes("Control").Nodes("NodeLevel 2").Expanded = True
        overridesNode.Expanded = True
        overridesNode.Nodes(1).Expanded = True
        ' Each ancestor is expanded so the target row is displayed; the path leads to the
        ' HotTrackingNodeAppearance entry of level 2's overrides.
        Dim p = Middle(overridesNode.Nodes(1).Nodes(3))

        Raise(form.AppearanceTree, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, p.X, p.Y, 0))
        ' The double-click carries no coordinates; the mouse-down just before it is what puts the
        ' pointer on the target node.
        Raise(form.AppearanceTree, "OnDoubleClick", EventArgs.Empty)

        Assert.Same(form.DisplayTree.NodeLevelOverrides(2).HotTrackingNodeAppearance, OpenEditor().PropertyGrid1.SelectedObject)
        Assert.Equal("NodeLevel 2 - HotTrackingNodeAppearance", OpenEditor().Text)
    End Sub

    <Fact>
    Public Sub DoubleClickOnAnotherNode_OpensNothing()
        Dim p = Middle(form.AppearanceTree.Nodes("Control").Nodes("NodeLevel 0"))

        Raise(form.AppearanceTree, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, p.X, p.Y, 0))
        Raise(form.AppearanceTree, "OnDoubleClick", EventArgs.Empty)

        Assert.Empty(Application.OpenForms.OfType(Of Appearance_Properties)())
    End Sub

    <Fact>
    Public Sub CheckingHotTracking_SetsTheOverrideOfItsGroup()
        ' The single-node box acts on the active node, set here to the seventh root.
        form.DisplayTree.ActiveNode = form.DisplayTree.Nodes(6)

        HotTrackingBox("NodeLevel 0").CheckedState = CheckState.Checked
        ' Checked maps to DefaultableBoolean.True and Unchecked to False; Indeterminate, below,
        ' maps back to Default.
        HotTrackingBox("Single Node").CheckedState = CheckState.Unchecked

        Assert.Equal(DefaultableBoolean.True, form.DisplayTree.NodeLevelOverrides(0).HotTracking)
        Assert.Equal(DefaultableBoolean.False, form.DisplayTree.Nodes(6).Override.HotTracking)

        HotTrackingBox("NodeLevel 0").CheckedState = CheckState.Indeterminate

        Assert.Equal(DefaultableBoolean.Default, form.DisplayTree.NodeLevelOverrides(0).HotTracking)
    End Sub

    <Fact>
    Public Sub ActivatingANode_ShowsItsHotTrackingInTheSingleNodeAndCollectionBoxes()
        form.DisplayTree.Nodes(3).Override.HotTracking = DefaultableBoolean.True
        ' The node's own override and the root collection's differ, so the two boxes must show
        ' different states for the same active node.
        form.DisplayTree.Nodes.Override.HotTracking = DefaultableBoolean.False

        form.DisplayTree.ActiveNode = form.DisplayTree.Nodes(3)

        Assert.Equal(CheckState.Checked, HotTrackingBox("Single Node").CheckedState)
        Assert.Equal(CheckState.Unchecked, HotTrackingBox("Nodes Collection").CheckedState)
    End Sub

    <Fact>
    Public Sub EditingAnAppearanceInItsEditor_RedrawsTheDisplayTreeInTheNewColour()
        form.DisplayTreeContextMenu.MenuItems(5).MenuItems(0).PerformClick()
        Dim editor = OpenEditor()
        ' Letting the editor finish showing before the counter is attached keeps paints caused by
        ' opening it out of the count.
        Application.DoEvents()
        Dim painted = 0
        AddHandler form.DisplayTree.Paint, Sub(sender, e) painted += 1

        ' The value is set through the appearance's PropertyDescriptor, the route a property grid
        ' edit takes, rather than by assigning BackColor directly.
        ComponentModel.TypeDescriptor.GetProperties(editor.PropertyGrid1.SelectedObject)("BackColor").SetValue(editor.PropertyGrid1.SelectedObject, Color.Red)
        Application.DoEvents()

        Assert.True(painted > 0)
        Using bmp As New Bitmap(form.DisplayTree.Width, form.DisplayTree.Height)
            form.DisplayTree.DrawToBitmap(bmp, New Rectangle(Point.Empty, bmp.Size))
            Dim centre = Middle(form.DisplayTree.Nodes(0))
            Assert.Contains(Color.Red.ToArgb(), Enumerable.Range(0, bmp.Width).Select(Function(x) bmp.GetPixel(x, centre.Y).ToArgb()))
        End Using
    End Sub

    <Fact>
    Public Sub EditingANodeLevelsAppearance_RedrawsTheDisplayTreeAtOnce()
        ' As a click would, the appearance tree takes the focus before the double-click.
        form.AppearanceTree.Focus()
        Application.DoEvents()
        Dim level0 = form.AppearanceTree.Nodes("Control").Nodes("NodeLevel 0")
        level0.Expanded = True
        level0.Nodes(0).Expanded = True
        level0.Nodes(0).Nodes(1).Expanded = True
        Dim p = Middle(level0.Nodes(0).Nodes(1).Nodes(0))
        Raise(form.AppearanceTree, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, p.X, p.Y, 0))
        Raise(form.AppearanceTree, "OnDoubleClick", EventArgs.Empty)
        Dim editor = OpenEditor()
        Application.DoEvents()
        Dim painted = 0
        AddHandler form.DisplayTree.Paint, Sub(sender, e) painted += 1

        ComponentModel.TypeDescriptor.GetProperties(editor.PropertyGrid1.SelectedObject)("ForeColor").SetValue(editor.PropertyGrid1.SelectedObject, Color.Red)
        Application.DoEvents()

        Assert.Same(form.DisplayTree.NodeLevelOverrides(0).NodeAppearance, editor.PropertyGrid1.SelectedObject)
        ' Paints are counted only after the editor settled, so a positive count shows that the
        ' ForeColor change itself caused a repaint.
        Assert.True(painted > 0)
    End Sub

End Class
