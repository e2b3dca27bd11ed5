' Checks that the Standard node style hides every check box, and that switching back to
' Synchronized shows them again with the earlier ticks kept. Boxes walks the tree's UI elements
' recursively and collects the node of each check box element. press clicks a node's check box by
' sending a mouse-down to the tree at that box's position.
Imports System.Reflection
Imports Infragistics.Samples
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinTree
Imports Xunit

Public Class StandardStyleTests

    Private Shared Function Find(Of T As Control)(form As Form, name As String) As T
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    ' The check boxes the tree lays out, each with the node it belongs to.
    Private Shared Function Boxes(element As UIElement) As List(Of UltraTreeNode)
        Dim found As New List(Of UltraTreeNode)
        ' Makes the element build its children for the current layout, so the walk sees the boxes
        ' of the style just set.
        element.VerifyChildElements()
        For Each child As UIElement In element.ChildElements
            ' The check box element type is matched by its name as text; GetContext with True also
            ' searches parent elements for the node.
            If child.GetType().Name = "NodeCheckBoxUIElement" Then found.Add(DirectCast(child.GetContext(GetType(UltraTreeNode), True), UltraTreeNode))
            found.AddRange(Boxes(child))
        Next
        Return found
    End Function

    <Fact>
    Public Sub StandardNodeStyle_ShowsNoCheckBoxes_SynchronizedShowsTheTicksAgain()
        Dim form As New SampleForm()
        Try
            form.Show()
            Application.DoEvents()
            Dim tree = Find(Of UltraTree)(form, "ultraTree1")
            Dim nodeStyles = Find(Of UltraOptionSet)(form, "osNodeStyle")
            Dim press = Sub(node As UltraTreeNode)
                            ' Finds the node's line among the client area's children and treats
                            ' the last child of its first element as the check box.
                            Dim line = tree.UIElement.GetDescendant(GetType(NodeClientAreaUIElement)).ChildElements.First(Function(l) l.GetContext(GetType(UltraTreeNode), True) Is node)
                            Dim box = line.ChildElements(0).ChildElements.Last().Rect
                            ' OnMouseDown is protected, so it is invoked by reflection with a left
                            ' click 6 pixels inside the box's top-left corner.
                            GetType(Control).GetMethod("OnMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(tree, New Object() {New MouseEventArgs(MouseButtons.Left, 1, box.X + 6, box.Y + 6, 0)})
                        End Sub
            Dim books = tree.Nodes(0).Nodes

            nodeStyles.CheckedIndex = NodeStyle.Synchronized
            press(books(0))
            press(books(1))
            nodeStyles.CheckedIndex = NodeStyle.Standard
            ' Under Standard no check box element is laid out anywhere in the tree.
            Assert.Empty(Boxes(tree.UIElement))

            nodeStyles.CheckedIndex = NodeStyle.Synchronized
            ' The ticks made before switching to Standard must survive the round trip through that
            ' style.
            Dim shown = Boxes(tree.UIElement)
            Assert.Contains(books(0), shown)
            Assert.Contains(books(1), shown)
            Assert.Equal(CheckState.Checked, books(0).CheckedState)
            Assert.Equal(CheckState.Checked, books(1).CheckedState)
        Finally
            form.Close()
        End Try
    End Sub

End Class
